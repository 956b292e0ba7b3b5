' Edits a user's name through the shared user repository. Show can lock the id field to a given
' user, each visibility change resets the fields, and Save parses the id and reports the Update
' result in a message box.
Imports PhDir

Public Class EditName
    Public Sub New()
        InitializeComponent()
        Me.UserRepository = PhDir.Main.Instance.UserRepository
    End Sub

    Private Property UserRepository As Repository.UserRepository

    Public Overloads Sub Show(userId As String)
        ' Becoming visible raises VisibleChanged, which re-enables and clears the fields, so the
        ' id must be filled in after this line.
        Me.Visible = True
        If Not String.IsNullOrEmpty(userId) Then
            Me.UserIdTextBox.Text = userId
            Me.UserIdTextBox.Enabled = False
        End If
    End Sub

    Private Sub EditName_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles Me.VisibleChanged
        Me.UserIdTextBox.Enabled = True
        Me.ResetButton_Click(Me, EventArgs.Empty)
    End Sub

    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' An id locked by Show survives a reset; only the name is cleared.
        If Me.UserIdTextBox.Enabled Then
            Me.UserIdTextBox.Text = String.Empty
        End If
        Me.NameTextBox.Text = String.Empty
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Dim userId As Integer
        ' An empty, non-numeric or out-of-range id fails without an update.
        If Not Integer.TryParse(Me.UserIdTextBox.Text, userId) Then
            MessageBox.Show("Operation Failed")
            Return
        End If
        Dim tempUser As Model.User = New Model.User With {.UserId = userId, .UserName = Me.NameTextBox.Text}
        Dim blReturn As Boolean = UserRepository.Update(tempUser, tempUser)

        If blReturn = True Then
            MessageBox.Show("Operation Succeed")
        Else
            MessageBox.Show("Operation Failed")
        End If
    End Sub
End Class
