' Example: a form holding a ralraTia; the label shows its Value once the box is left.
Module Example

    Sub Main()
        Dim Box As New ralraTia.ralraTia With {.Location = New Drawing.Point(12, 12)}
        Dim Other As New TextBox With {.Location = New Drawing.Point(12, 44)}
        Dim Shown As New Label With {.Location = New Drawing.Point(12, 76), .AutoSize = True, .Text = "Value: 0"}
        Dim Form As New Form With {.Text = "ralraTia example"}
        Form.Controls.AddRange(New Control() {Box, Other, Shown})
        AddHandler Box.Validated, Sub() Shown.Text = "Value: " & Box.Value
        Application.Run(Form)
    End Sub

End Module
