' Puts the real control on a shown Form (run under Xvfb) and drives its five boxes as a user would.
Public Class RegistrationCodeTextBoxTests
    Implements IDisposable

    Private ReadOnly Host As New Form
    Private ReadOnly Code As New Global.RegistrationCodeTextBox.RegistrationCodeTextBox

    Public Sub New()
        Host.Controls.Add(Code)
        ' Showing the host creates the window handles that the boxes need to take focus, so the
        ' Focused checks depend on it.
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Dispose()
    End Sub

    ' The control names its last box "txtcode5", the others "txtCode1" to "txtCode4".
    Private Function Box(ByVal n As Integer) As TextBox
        Return Code.Controls(If(n = 5, "txtcode5", "txtCode" & n))
    End Function

    ' Types into a box as the keyboard does: a WM_CHAR message per character, which raises KeyPress.
    Private Sub Type(ByVal target As TextBox, ByVal keys As String)
        For Each c As Char In keys
            Dim m As Message = Message.Create(target.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
            ' WndProc is protected, so it is invoked by reflection; the message then runs through
            ' the control's key filter exactly as real typing does, which setting Text would skip.
            GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {m})
        Next
    End Sub

    Private Function Boxes() As String
        ' Joins the five box texts with "|" so a test can check every segment in one string, for
        ' example "WXYZ|9876|||".
        Return String.Join("|", Box(1).Text, Box(2).Text, Box(3).Text, Box(4).Text, Box(5).Text)
    End Function

    ''' <summary>
    ''' ChrW(8) is backspace: "ab" then backspace leaves "A", and "c" makes "AC"; dash, space and
    ''' dot are dropped.
    ''' </summary>
    <Theory>
    <InlineData("aZ09", "AZ09")>
    <InlineData("ab" & ChrW(8) & "c", "AC")>
    <InlineData("a-b c.d", "ABCD")>
    Public Sub TypingKeepsLettersInUpperCaseDigitsAndBackspaceAndDropsTheRest(ByVal keys As String, ByVal shown As String)
        Type(Box(1), keys)
        Assert.Equal(shown, Box(1).Text)
    End Sub

    <Theory>
    <InlineData(1, "ABCD", 2)>
    <InlineData(1, "ABC", 1)>
    <InlineData(5, "ABCD", 5)>
    Public Sub FullSegmentMovesFocusToTheNextAndTheLastKeepsIt(ByVal n As Integer, ByVal text As String, ByVal focused As Integer)
        Box(n).Focus()
        ' The text is set directly rather than typed, so the focus move follows from the text
        ' change alone.
        Box(n).Text = text
        Assert.True(Box(focused).Focused)
    End Sub

    <Fact>
    Public Sub EnteringSegmentSelectsItsText()
        Box(2).Text = "WXYZ"
        Box(2).Focus()
        ' Clearing the selection lets the assert show that re-entering box 2 selects all its text
        ' again.
        Box(2).Select(0, 0)
        Box(1).Focus()
        Box(2).Focus()
        Assert.Equal("WXYZ", Box(2).SelectedText)
    End Sub

    <Fact>
    Public Sub SetFocusFocusesTheFirstSegment()
        Box(3).Focus()
        Code.SetFocus()
        Assert.True(Box(1).Focused)
    End Sub

    ''' <summary>
    ''' Empty trailing segments still get their dashes, as in "AB12----", but a control with all
    ''' boxes empty reads as "" rather than "----".
    ''' </summary>
    <Theory>
    <InlineData("ABCD", "1234", "EFGH", "5678", "IJKL", "ABCD-1234-EFGH-5678-IJKL")>
    <InlineData("AB12", "", "", "", "", "AB12----")>
    <InlineData("", "", "", "", "", "")>
    Public Sub ReadingJoinsSegmentsWithDashes(ByVal a As String, ByVal b As String, ByVal c As String, ByVal d As String, ByVal e As String, ByVal expected As String)
        Box(1).Text = a
        Box(2).Text = b
        Box(3).Text = c
        Box(4).Text = d
        Box(5).Text = e
        Assert.Equal(expected, Code.RegistrationCode)
    End Sub

    ''' <summary>
    ''' Segments past the fifth are dropped, so "A-B-C-D-E-F" loses F.
    ''' </summary>
    <Theory>
    <InlineData("ABCD-1234-EFGH-5678-IJKL", "ABCD|1234|EFGH|5678|IJKL")>
    <InlineData("WXYZ-9876", "WXYZ|9876|||")>
    <InlineData("", "||||")>
    <InlineData("A-B-C-D-E-F", "A|B|C|D|E")>
    Public Sub SettingSplitsKeyIntoTheFiveSegments(ByVal value As String, ByVal expected As String)
        ' Every box is filled first, so the test also shows that setting clears the segments the
        ' new key does not reach.
        Code.RegistrationCode = "QQQQ-RRRR-SSSS-TTTT-UUUU"
        Code.RegistrationCode = value
        Assert.Equal(expected, Boxes())
    End Sub
End Class
