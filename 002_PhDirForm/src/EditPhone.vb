' Edits a stored phone number through the repository held by the shared Main instance. Show makes
' the form visible, which fires VisibleChanged to unlock and clear the fields, then fills and
' locks the user and old-phone boxes. Save wraps both numbers in Phone objects and reports the
' repository's result.
Imports PhDir.Repository

Public Class EditPhone
    Public Sub New()
        InitializeComponent()
        PhoneRepository = PhDir.Main.Instance.PhoneRepository

    End Sub

    Private Property PhoneRepository As PhoneRepository

    Public Shadows Sub Show(userId As String, oldPhone As String)
        ' This must come before filling the boxes: if the form was hidden, it raises
        ' VisibleChanged, which clears and unlocks them.
        Me.Visible = True
        ' Both values must be non-empty to prefill; otherwise the fields stay blank and editable.
        If Not String.IsNullOrEmpty(userId) And Not String.IsNullOrEmpty(oldPhone) Then
            UserIdTextBox.Text = userId
            UserIdTextBox.Enabled = False

            OldPhoneTextBox.Text = oldPhone
            OldPhoneTextBox.Enabled = False
        End If

    End Sub

    Private Sub ResetButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click
        ' Fields locked by Show keep their values, so only the new number is cleared.
        If UserIdTextBox.Enabled Then
            UserIdTextBox.Text = String.Empty
            OldPhoneTextBox.Text = String.Empty
        End If
        NewPhoneMaskedBox.Text = String.Empty
    End Sub

    Private Sub EditPhone_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged
        UserIdTextBox.Enabled = True
        OldPhoneTextBox.Enabled = True

        Me.ResetButton_Click(Me, EventArgs.Empty)

    End Sub

    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        Dim result As Boolean
        Dim oldPhone As New PhDir.Model.Phone With {.PhoneNumber = OldPhoneTextBox.Text}
        Dim newPhone As New PhDir.Model.Phone With {.PhoneNumber = NewPhoneMaskedBox.Text}

        ' Update receives Phone objects that carry only their numbers.
        result = PhoneRepository.Update(oldPhone, newPhone)
        If result = True Then
            MessageBox.Show("Operation Succeed")
        Else
            MessageBox.Show("Operation Failed")
        End If

    End Sub
End Class
