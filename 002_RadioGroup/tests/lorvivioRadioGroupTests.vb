''' <summary>
''' Tests set LongName on a shown lorvivioRadioGroup, with spaces around one part. They check that
''' the semicolon-separated parts become the group caption, a Name with an underscore, and trimmed
''' button captions, and that Checked follows RadioButton1.
''' </summary>
Public Class lorvivioRadioGroupTests
	Implements IDisposable

	Private ReadOnly Form As New Form
	Private ReadOnly Group As New lorvivioRadioGroup

	Public Sub New()
		Form.Controls.Add(Group)
		Form.Show()
		Group.LongName = "Paper Size; Small ;Large"
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		Form.Dispose()
	End Sub

	<Fact>
	Public Sub LongNameCaptionsTheGroupAndButtons()
		Assert.Equal("Paper Size", Group.Controls(0).Text)
		Assert.Equal("Paper_Size", Group.Name)
		Assert.Equal("Small", Group.RadioButton1.Text)
		Assert.Equal("Large", Group.RadioButton2.Text)
		Assert.Equal("Paper Size; Small ;Large", Group.LongName)
		' With only one caption after the group name, setting LongName throws ArgumentException.
		Assert.Throws(Of ArgumentException)(Sub() Group.LongName = "Paper Size;Small")
	End Sub

	<Fact>
	Public Sub CheckedFollowsTheFirstButton()
		' Showing the form checks the first button; this click clears it, so that setting Checked shows.
		Group.RadioButton2.PerformClick()
		Group.Checked = True
		Assert.True(Group.RadioButton1.Checked)
		Group.RadioButton2.PerformClick()
		' Clicking RadioButton2 unchecks RadioButton1, so Checked reads False.
		Assert.False(Group.Checked)
	End Sub

	<Fact>
	Public Sub SwitchingButtonsRaisesCheckedChanged()
		Dim Raised As Integer
		Group.Checked = True
		AddHandler Group.CheckedChanged, Sub() Raised += 1
		Group.RadioButton2.PerformClick()
		Assert.NotEqual(0, Raised)
	End Sub

End Class
