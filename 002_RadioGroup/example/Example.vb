' Example: a form holding a lorvivioRadioGroup; the label shows Checked each time CheckedChanged is raised.
Module Example

	Sub Main()
		Dim Group As New lorvivioRadioGroup With {.LongName = "Paper Size;Small;Large", .Location = New Drawing.Point(12, 12)}
		Dim Shown As New Label With {.Location = New Drawing.Point(12, 104), .AutoSize = True, .Text = "Checked: " & Group.Checked}
		Dim Form As New Form With {.Text = "lorvivioRadioGroup example"}
		Form.Controls.AddRange(New Control() {Group, Shown})
		AddHandler Group.CheckedChanged, Sub() Shown.Text = "Checked: " & Group.Checked
		Application.Run(Form)
	End Sub

End Module
