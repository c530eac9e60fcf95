''' <summary>
''' Two radio buttons in a group box: setting LongName splits it into the box caption and the two
''' button labels, and a change on either button is passed on as one CheckedChanged event.
''' </summary>
Public Class lorvivioRadioGroup

	Public Const NameDelim As String = ";"

	Dim LName As String = ""
	Dim Buf As String = ""
	Dim Delim As Integer

	Event CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

	Public Property Checked() As Boolean
		Get
			Return RadioButton1.Checked
		End Get
		Set(ByVal status As Boolean)
			If status <> RadioButton1.Checked Then
				RadioButton1.Checked = status
			End If
		End Set
	End Property

	Public Property LongName() As Object
		Get
			Return LName
		End Get
		Set(ByVal Value As Object)
			Dim GroupName As String
			Dim Name1 As String
			Dim Name2 As String

			' LName must be stored first because the GetName calls below read it back through the
			' LongName getter.
			LName = CStr(Value)
			GroupName = GetName(1, CStr(LongName))
			Name1 = GetName(2, CStr(LongName))
			Name2 = GetName(3, CStr(LongName))
			GroupBox.Text = GroupName
			Me.Name = NoBlanks(GroupBox.Text)
			RadioButton1.Text = Name1
			RadioButton2.Text = Name2
		End Set
	End Property 'LongName

	Sub Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
		' Sender and args are Nothing, so listeners read Checked to learn the state.
		RaiseEvent CheckedChanged(Nothing, Nothing)
	End Sub

End Class 'lorvivioRadioGroup
