' Example host: the control with an OK button that prints the key it holds.
' Start: mono example/bin/Debug/net48/Example.exe [KEY]
Public Class ExampleForm
    Inherits Form

    Private ReadOnly Code As New RegistrationCodeTextBox.RegistrationCodeTextBox
    Private WithEvents OK As New Button

    Public Sub New(ByVal key As String)
        Text = "Registration"
        ClientSize = New Size(300, 70)
        Code.Location = New Point(10, 10)
        OK.Text = "OK"
        OK.Location = New Point(10, 40)
        Controls.Add(Code)
        Controls.Add(OK)
        AcceptButton = OK
        Code.RegistrationCode = key
    End Sub

    Private Sub ExampleForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Focus is moved only once the form is shown, because a control cannot take focus before
        ' its window is visible.
        Code.SetFocus()
    End Sub

    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        Console.WriteLine("Registration code: [" & Code.RegistrationCode & "]")
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        ' With no argument the control is given an empty key, which leaves all five boxes empty.
        Application.Run(New ExampleForm(If(args.Length > 0, args(0), "")))
    End Sub
End Class
