' Collects a user ID and a masked phone number, checks both, and inserts them as a Phone linked to
' that user through the shared phone repository. A message box reports success or failure, and
' Reset clears both fields.
Imports WinFormComponent
Imports PhDir.Model
Imports PhDir.Repository

Public Class InsertPhone

    Private Property PhoneRepository As PhoneRepository
    Public Sub New()
        InitializeComponent()
        ' The repository comes from the shared Main instance, so this form inserts through the
        ' same repository object the rest of the program uses.
        Me.PhoneRepository = PhDir.Main.Instance.PhoneRepository

        ' User painting with double buffering reduces flicker when the form redraws.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        UserIdTextBox.Text = String.Empty
        PhoneMaskedBox.Text = String.Empty
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim transResult As Boolean
        Dim phone As Phone
        Dim user As User
        Dim userId As Integer = 0
        ' An empty or non-numeric ID, or a number that leaves the mask unfilled, fails without an
        ' insert.
        If Not Integer.TryParse(UserIdTextBox.Text, userId) Or Not PhoneMaskedBox.MaskCompleted Then
            MessageBox.Show("Operation Failed")
            Return
        End If
        ' Only UserId is set on the User.
        user = New User With {.UserId = userId}
        phone = New Phone With {.User = user, .PhoneNumber = PhoneMaskedBox.Text}
        ' The Boolean returned by Insert alone decides which message is shown.
        transResult = PhoneRepository.Insert(phone)
        If transResult Then
            MessageBox.Show("Operation Succeed")
        Else
            MessageBox.Show("Operation Failed")
        End If
    End Sub
End Class
