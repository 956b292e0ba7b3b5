''' <summary>
''' Login form for the tester. A match switches the main form to its testing panel and a mismatch
''' shows the failure message. Each visibility change clears both fields and hides that message.
''' </summary>
Public Class TesterLogin
    Friend Property MainForm As Form
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        UsernameTextBox.Text = String.Empty
        PasswordMaskedBox.Text = String.Empty
    End Sub

    Private Sub LoginButton_Click(sender As Object, e As EventArgs) Handles LoginButton.Click
        Dim loginSuccessfully = Tester.Login(UsernameTextBox.Text, PasswordMaskedBox.Text)
        If loginSuccessfully Then
            ' MainForm has no default here, so it must be set before a matching login reaches
            ' these calls.
            MainForm.HideAllContentControls()
            MainForm.TestingControl.Visible = True
            MainForm.HeadingLabel.Text = "testing functionality"
        Else
            FailLogin.Visible = True
        End If
    End Sub

    Private Sub TesterLogin_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ResetButton_Click(Nothing, EventArgs.Empty)
        FailLogin.Visible = False
    End Sub
End Class
