Public Class RegistrationCodeTextBox

#Region "TextBox Handling"

    ''' <summary>
    ''' The KeyPress event is raised by textEdit when ever a text 
    ''' character has been entered.
    ''' 
    ''' This is the event handler for all the KeyPress events for
    ''' each of the 5 edit controls. It validates that the keypress 
    ''' is a valid character and if not, it prevents it from being
    ''' handled.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCode1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode1.KeyPress
        HandleKeyPress(e)
    End Sub
    Private Sub txtCode2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode2.KeyPress
        HandleKeyPress(e)
    End Sub
    Private Sub txtCode3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode3.KeyPress
        HandleKeyPress(e)
    End Sub
    Private Sub txtCode4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode4.KeyPress
        HandleKeyPress(e)
    End Sub
    Private Sub txtCode5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcode5.KeyPress
        HandleKeyPress(e)
    End Sub

    ''' <summary>
    ''' The TextChanged event is raised when the text has changed in 
    ''' the text control and the new values are known. It assumes that 
    ''' the reason for the change is keying as opposed to paste.
    ''' 
    ''' This event is linked to each of the 5 controls passing in
    ''' an indication of which code should receive the focus after the 
    ''' event has been handled and all the textual changes are known.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCode1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.TextChanged
        HandleTextChange(sender, txtCode2)
    End Sub
    Private Sub txtCode2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.TextChanged
        HandleTextChange(sender, txtCode3)
    End Sub
    Private Sub txtCode3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.TextChanged
        HandleTextChange(sender, txtCode4)
    End Sub
    Private Sub txtCode4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode4.TextChanged
        HandleTextChange(sender, txtcode5)
    End Sub
    Private Sub txtCode5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcode5.TextChanged
        ' The last control has been changed so no other control
        ' receives focus
        HandleTextChange(sender, Nothing)
    End Sub

    ''' <summary>
    ''' This is the centralized code for handling KeyPress events.
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' Only allows valid characters for code entry. Anything else 
    ''' will not register in the control.
    ''' </remarks>
    Private Sub HandleKeyPress(ByRef e As System.Windows.Forms.KeyPressEventArgs)
        Select Case e.KeyChar
            ' Lower-case letters are accepted because the boxes' CharacterCasing shows them in
            ' upper case. Backspace and tab pass through so the user can edit and move between
            ' segments.
            Case "A"c To "Z"c,             ' Upper Chars
                    "a"c To "z"c,          ' Lower Chars
                    "0"c To "9"c,          ' Numeric 
                    ControlChars.Back,     ' BackSpace character
                    ControlChars.Tab       ' Tab character
                ' Handle the keypress
                e.Handled = False
            Case Else
                ' Marking the key as handled drops the character, including a typed dash.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' This method handles the text change event for all 5 text edit
    ''' controls. When the control text is full, the focus 
    ''' is moved to the next control.
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <param name="NextCtl"></param>
    ''' <remarks></remarks>
    Private Sub HandleTextChange(ByVal ctl As TextBox, ByVal NextCtl As TextBox)
        ' The last segment passes Nothing, so focus stays there once it is full.
        If Not NextCtl Is Nothing Then
            ' MaxLength caps typed input at four, so a full segment is exactly four characters.
            If ctl.Text.Length = ctl.MaxLength Then
                NextCtl.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This method handles the Enter event for all 5 text edit 
    ''' controls. When the control text box receives the focus, all
    ''' the text is selected for easy editing.
    ''' </summary>
    ''' <param name="ctl"></param>
    ''' <remarks></remarks>
    Private Sub HandleGotFocus(ByVal ctl As TextBox)
        ' With the whole segment selected, typing replaces its contents instead of being blocked
        ' by MaxLength.
        ctl.SelectAll()
    End Sub

    Private Sub txtCode1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode1.Enter
        HandleGotFocus(sender)
    End Sub
    Private Sub txtCode2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode2.Enter
        HandleGotFocus(sender)
    End Sub
    Private Sub txtCode3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode3.Enter
        HandleGotFocus(sender)
    End Sub
    Private Sub txtCode4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode4.Enter
        HandleGotFocus(sender)
    End Sub
    Private Sub txtCode5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcode5.Enter
        HandleGotFocus(sender)
    End Sub

#End Region

#Region " Public Interface "

    ''' <summary>
    ''' Focus goes to the first segment, where entry of the key begins.
    ''' </summary>
    Public Sub SetFocus()
        txtCode1.Focus()
    End Sub

    Public Property RegistrationCode() As String
        Get
            Dim strCode As String = ""
            ' The result always has four dashes, such as "ABCD-1234-EFGH-5678-IJKL".
            strCode = txtCode1.Text & "-" & txtCode2.Text & "-" & _
                        txtCode3.Text & "-" & txtCode4.Text & "-" & _
                        txtcode5.Text
            ' Only when all five segments are empty does the result become an empty string. Partly
            ' filled keys keep their dashes, for example "AB12----".
            If strCode.Equals("----") Then
                strCode = ""
            End If
            Return strCode
        End Get
        Set(ByVal Value As String)
            ' Appending four dashes guarantees Split returns at least five elements, so indexes 0
            ' to 4 always exist. For example, "AB12" becomes "AB12----" and splits into "AB12" and
            ' four empty segments. An empty value clears all five boxes, and any parts after the
            ' fifth are ignored.
            Dim auxCode() As String = (Value & "----").Split("-")

            ' Each assignment raises TextChanged, so a four-character segment here moves focus to
            ' the next box.
            txtCode1.Text = auxCode(0)
            txtCode2.Text = auxCode(1)
            txtCode3.Text = auxCode(2)
            txtCode4.Text = auxCode(3)
            txtcode5.Text = auxCode(4)
        End Set
    End Property

#End Region
End Class
