''' <summary>
''' Tests put a ralraTia on a shown form beside a plain TextBox, so that focus can move away from
''' the box and run its leave-time handling. Typing is simulated with Send, which hands a message
''' straight to the control, and the tests then read the result back from Text or Value. xUnit
''' creates a new instance, with its own form, for each test and disposes it afterwards, so settings
''' such as PositiveOnly last only until the end of the test that sets them.
''' </summary>
Public Class ralraTiaTests
    Implements IDisposable

    Private ReadOnly Form As New Form
    Private ReadOnly Box As New ralraTia
    Private ReadOnly Other As New TextBox With {.Top = 40}

    Public Sub New()
        Form.Controls.Add(Box)
        Form.Controls.Add(Other)
        Form.Show()
        Box.Focus()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Sub Send(ByVal Target As Control, ByVal Msg As Integer, ByVal WParam As Integer)
        ' OnMessage runs the control's message handling at once, so the effect of each key is
        ' already in Text when Send returns.
        Target.WindowTarget.OnMessage(Message.Create(Target.Handle, Msg, New IntPtr(WParam), IntPtr.Zero))
    End Sub

    ' Each key arrives as the WM_CHAR message that typing makes, at the caret.
    Private Function Typed(ByVal Start As String, ByVal Caret As Integer, ByVal Keys As String) As String
        Box.Text = Start
        ' The caret is set after Text is assigned, so each key lands at position Caret in the new
        ' text.
        Box.SelectionStart = Caret
        For Each C As Char In Keys
            Send(Box, &H102, AscW(C))
        Next
        Return Box.Text
    End Function

    <Fact>
    Public Sub OnAFormItIsRightAlignedAndZero()
        Assert.Equal(HorizontalAlignment.Right, Box.TextAlign)
        Assert.Equal("0", Box.Text)
    End Sub

    <Fact>
    Public Sub TypingTakesDigitsAndOnePoint()
        ' The second '.' puts the caret just after the first, so the 4 goes in there.
        Assert.Equal("12.43", Typed("", 0, "1a2.3.4"))
    End Sub

    <Fact>
    Public Sub TypingRefusesMinusAndPointWhereTheRulesSay()
        ' A minus sign at caret 0 gives "-5". A second minus is refused when the text already has
        ' one. A minus at caret 1 is refused because it is not at the front.
        Assert.Equal("-5", Typed("5", 0, "-"))
        Assert.Equal("-5", Typed("-5", 0, "-"))
        Assert.Equal("5", Typed("5", 1, "-"))
        Box.PositiveOnly = True
        ' With PositiveOnly set, even a leading minus is refused. With IntegerOnly set, a point is
        ' refused as well.
        Assert.Equal("5", Typed("5", 0, "-"))
        Box.IntegerOnly = True
        Assert.Equal("5", Typed("5", 1, "."))
    End Sub

    <Fact>
    Public Sub ValueShowsAndReadsTheNumber()
        Box.Value = 12.5D
        Assert.Equal("12.5", Box.Text)
        Box.Text = "-3.25"
        Assert.Equal(-3.25D, Box.Value)
    End Sub

    <Fact>
    Public Sub LeavingTurnsTextWithNoDigitIntoZero()
        ' "-" holds no digit, so moving focus to Other turns it into "0", while "-9" is kept as
        ' typed.
        Box.Text = "-"
        Other.Focus()
        Assert.Equal("0", Box.Text)
        Box.Focus()
        Box.Text = "-9"
        Other.Focus()
        Assert.Equal("-9", Box.Text)
    End Sub

    <Fact>
    Public Sub PasteMessageIsDropped()
        Dim Pasted As New Probe
        Form.Controls.Add(Pasted)
        Clipboard.SetText("777")
        ' The clipboard holds "777" when message 770 is sent. Text staying "0" and Reached staying
        ' False show that the box stops the message before DefWndProc.
        Send(Pasted, 770, 0)
        Assert.Equal("0", Pasted.Text)
        Assert.False(Pasted.Reached, "message 770 reached the TextBox's own handler")
    End Sub

    ' Mono's TextBox ignores message 770 itself, so this notes whether the message got that far.
    Private Class Probe
        Inherits ralraTia
        Public Reached As Boolean

        Protected Overrides Sub DefWndProc(ByRef m As Message)
            If m.Msg = 770 Then Reached = True
            MyBase.DefWndProc(m)
        End Sub
    End Class

End Class
