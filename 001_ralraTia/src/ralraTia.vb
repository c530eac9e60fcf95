' Keeps a right-aligned text box restricted to numbers. OnKeyPress filters typed keys by the
' PositiveOnly and IntegerOnly flags, WndProc drops one window message, and the Validating handler
' resets text containing no digit to "0"; Value converts between the text and a Decimal.
Imports System.ComponentModel

Public Class ralraTia

    Private IntOnly As Boolean = False
    Private PosOnly As Boolean = False

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        TextAlign = HorizontalAlignment.Right
        Text = 0

        'Add any initialization after the InitializeComponent() call

        AddHandler Validating, AddressOf NumValidating
    End Sub

    Public Property PositiveOnly() As Boolean
        Get
            Return PosOnly
        End Get
        Set(ByVal Value As Boolean)
            PosOnly = Value
        End Set
    End Property

    Public Property IntegerOnly() As Boolean
        Get
            Return IntOnly
        End Get
        Set(ByVal Value As Boolean)
            IntOnly = Value
        End Set
    End Property

    Public Property Value() As Decimal
        Get
            ' Val reads only the leading numeric part, so "-" or an empty box gives 0.
            Return CDec(Val(Text))
        End Get
        Set(ByVal Value As Decimal)
            ' Str puts a leading space before non-negative numbers, hence the Trim.
            Text = Trim(Str(Value))
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        Dim SPos As Integer
        If e.KeyChar = "." And IntegerOnly Then
            e.Handled = True
        ElseIf e.KeyChar = "." Then
            SPos = InStr(Text, ".")
            If SPos > 0 Then
                ' InStr is 1-based, so for "12.5" SPos is 3 and the caret lands just after the
                ' existing dot instead of a second dot being added.
                SelectionStart = SPos
                e.Handled = True
            End If
        ElseIf e.KeyChar = "-" And PositiveOnly Then
            e.Handled = True
        ElseIf e.KeyChar = "-" And (InStr(Text, "-") > 0 Or SelectionStart > 0) Then
            e.Handled = True
        ElseIf Not IsNumeric(e.KeyChar) And Not Char.IsControl(e.KeyChar) And InStr(".-", e.KeyChar) = 0 Then
            e.Handled = True
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg <> 770 Then MyBase.WndProc(m)
    End Sub

    Private Sub NumValidating(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim NumOK As Boolean = False
        Dim I As Object
        For I = 0 To sender.Text.Length - 1
            If InStr("0123456789", sender.Text(I)) >= 1 Then
                NumOK = True
                Exit For
            End If
        Next I
        ' Text such as "-" or "." becomes "0".
        If Not NumOK Then sender.Text = "0"
    End Sub

End Class
