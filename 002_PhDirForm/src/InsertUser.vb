' Form that collects a department, a name and a phone number and saves them as a new user through
' the user repository. Each time it becomes visible it reloads the departments into the combo box,
' then clears the inputs. The two Validating handlers set or clear one error provider each, and
' Save reads both providers after ValidateChildren before building a Phone, User and Department
' chain and inserting it.
Imports PhDir
Imports WinFormComponent
Imports PhDir.Model
Imports PhDir.Repository

Public Class InsertUser

	Sub New()
		' This call is required by the designer.
		InitializeComponent()
		' Both repositories come from the shared Main instance, so they must exist before this
		' form is built.
		Me.DepartmentRepository = Main.Instance.DepartmentRepository
		Me.UserRepository = Main.Instance.UserRepository
		Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
	End Sub
#Region "Field"
	Private Property DepartmentRepository As DepartmentRepository
	Private Property UserRepository As UserRepository
	Private Property Departments As List(Of Department)
#End Region

#Region "Event Handler"

#Region "Reset Button"
	Private Sub ResetButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click
		' Setting SelectedIndex to 0 on an empty list would throw, so an empty department table
		' just leaves nothing selected.
		If DepartmentComboBox.Items.Count <> 0 Then DepartmentComboBox.SelectedIndex = 0
		Me.NameTextBox.Text = String.Empty
		Me.PhoneMaskedBox.Text = String.Empty
	End Sub
#End Region

#Region "InsertUser"
	Private Sub InsertUser_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles Me.VisibleChanged
		If Me.Visible Then
			Departments = DepartmentRepository.SelectAll()
			' Only names are bound, so the selected item is a department name string, not a
			' Department object.
			DepartmentComboBox.DataSource = Departments.Select(Function(department) department.DepartmentName).ToList
		End If
		' Runs on hide as well as show, so the form is always blank when next opened.
		ResetButton_Click(Me, EventArgs.Empty)
	End Sub
#End Region

#Region "Save Button"

	Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
		' Validating does not cancel, as a cancel would keep the focus in a bad box, so ValidateChildren
		' only sets or clears each box's error; nothing is saved while either error is set.
		If Me.ValidateChildren AndAlso Me.NameTextBoxErrorProvider.GetError(Me.NameTextBox) = String.Empty AndAlso
			Me.PhoneErrorProvider.GetError(Me.PhoneMaskedBox) = String.Empty Then
			Dim result As Boolean = False
			' The department is rebuilt from its name alone; no other fields from Departments are
			' carried over.
			Dim department As New Department With {.DepartmentName = DepartmentComboBox.SelectedItem}
			Dim user = New User With {.Department = department, .UserName = Me.NameTextBox.Text}
			Dim phone = New Phone With {.User = user, .PhoneNumber = Me.PhoneMaskedBox.Text}
			result = UserRepository.Insert(phone)
			If result Then
				MessageBox.Show("Operation Success")
			Else
				MessageBox.Show("Operation Failed")
			End If
		End If
	End Sub

#End Region

#Region "TextBox"

#Region "Name"
	Private Sub NameTextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NameTextBox.Validating
		If Me.NameTextBox.Text = String.Empty Then
			Me.NameTextBoxErrorProvider.SetError(Me.NameTextBox, "Name is required")
		Else
			' Clear is safe here because this provider only ever holds the name box's error.
			Me.NameTextBoxErrorProvider.Clear()
		End If
	End Sub
#End Region

#Region "Phone"

	Private Sub PhoneMaskedBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles PhoneMaskedBox.Validating
		If Not Util.RegexUtil.Match(Util.RegexPattern.PhoneNumber, Me.PhoneMaskedBox.Text) Then
			Me.PhoneErrorProvider.SetError(Me.PhoneMaskedBox, "Invalid Phone Number")
		Else
			Me.PhoneErrorProvider.Clear()
		End If
	End Sub

#End Region

#End Region

#End Region

End Class
