' Provides a search screen that lists phone entries in a grid and passes the selected row to edit
' screens or to repository deletes. The constructor takes its repositories from the shared
' PhDir.Main instance. Each search, and each refresh after a delete, replaces the Phones list and
' rebuilds the grid through PopulatePhoneTable. The edit buttons hide this control and show edit
' views reached through MainForm. The user id, name and phone number are read from grid columns
' indexed by Util.PhoneTableColumn.
Imports PhDir.Repository
Imports PhDir.Model
Imports WinFormComponent

Public Class Search
    ''' <summary>
    ''' A row count of 1 is treated as empty, which matches a grid whose only row is the blank
    ''' new-row placeholder.
    ''' </summary>
    Private Const DataGridViewEmpty As Integer = 1

    Public Sub New()
        InitializeComponent()

        ' Painting happens in WM_PAINT into an off-screen buffer, which reduces flicker when the
        ' grid is cleared and refilled.
        Me.SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)

        Me.DepartmentRepository = PhDir.Main.Instance.DepartmentRepository
        Me.UserRepository = PhDir.Main.Instance.UserRepository
        Me.PhoneRepository = PhDir.Main.Instance.PhoneRepository

        ' The Select Case in SearchButton_Click compares SelectedIndex with Util.SearchBy values,
        ' so the combo items must be in the same order as that enum.
        SearchByComboBox.SelectedIndex = Util.SearchBy.All
    End Sub

    Private Property DepartmentRepository As DepartmentRepository
    Private Property UserRepository As UserRepository
    Private Property PhoneRepository As PhoneRepository

    Private Property Departments As List(Of Department)
    Private Property Phones As List(Of Phone)

    Public Property MainForm As Form

    Private Sub Search_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The list loads only on the first showing while the grid is empty, so returning from an
        ' edit screen keeps the earlier results. The search text is cleared on every visibility
        ' change, both hiding and showing.
        If Me.Visible And PhoneTable.Rows.Count = DataGridViewEmpty Then
            Me.Phones = PhoneRepository.SelectAll
            PopulatePhoneTable(Me.Phones)
        End If

        SearchTextBox.Text = String.Empty
    End Sub

    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton.Click
        ' If the index matches no case, for example -1, Phones keeps its previous list and the
        ' grid is rebuilt from it unchanged.
        Select Case SearchByComboBox.SelectedIndex
            Case Util.SearchBy.All
                Me.Phones = PhoneRepository.SelectAll
            Case Util.SearchBy.Name
                Me.Phones = PhoneRepository.SearchByName(SearchTextBox.Text)
            Case Util.SearchBy.Department
                Me.Phones = PhoneRepository.SearchByDepartment(SearchTextBox.Text)
            Case Util.SearchBy.PhoneNumber
                Me.Phones = PhoneRepository.SearchPlain(SearchTextBox.Text)
        End Select

        PopulatePhoneTable(Me.Phones)
    End Sub

    Private Sub PopulatePhoneTable(ByVal phoneList As List(Of Phone))
        ' The grid is cleared first so that results do not pile up. Each Phone becomes one row in
        ' the order UserId, UserName, DepartmentId, DepartmentName, PhoneNumber. The
        ' Util.PhoneTableColumn indexes must match this order.
        PhoneTable.Rows.Clear()
        For Each phoneEntry In phoneList
            Dim UserId, DepartmentId As Integer
            Dim DepartmentName, UserName, PhoneNumber As String
            With phoneEntry.User
                UserId = .UserId
                UserName = .UserName
                DepartmentId = .Department.DepartmentId
                DepartmentName = .Department.DepartmentName
            End With
            PhoneNumber = phoneEntry.PhoneNumber
            PhoneTable.Rows.Add(UserId, UserName, DepartmentId, DepartmentName, PhoneNumber)
        Next
    End Sub

    Private Sub EditNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditNameButton.Click
        ' Does nothing without a selected row, as after a search that found nothing.
        If PhoneTable.SelectedRows.Count = 0 Then Return
        ' Only the first selected row is used, even if several rows are selected.
        Dim UserId As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.UserId)

        ' show the interface
        MainForm.HeadingLabel.Text = EditNameButton.Text
        ' Hiding this control raises VisibleChanged, which clears the search text before the edit
        ' view appears.
        Me.Visible = False
        MainForm.EditName.Show(CStr(UserId.Value))
    End Sub

    Private Sub EditPhoneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditPhoneButton.Click
        If PhoneTable.SelectedRows.Count = 0 Then Return
        Dim UserId As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.UserId)
        Dim PhoneNumber As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.PhoneNumber)

        ' show the interface
        With MainForm.EditPhone
            MainForm.HeadingLabel.Text = EditPhoneButton.Text
            Me.Visible = False
            .Show(CStr(UserId.Value), CStr(PhoneNumber.Value))
        End With
    End Sub

    Private Sub DeleteUserButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteUserButton.Click
        If PhoneTable.SelectedRows.Count = 0 Then Return
        Dim UserName As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.UserName)
        Dim UserId As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.UserId)

        ' create User to be passed to UserRepository
        Dim User As New User
        ' The User carries only the id and name taken from the grid, not its department.
        User.UserId = CInt(UserId.Value)
        User.UserName = CStr(UserName.Value)

        ' process delete action with warnings
        Dim Result As DialogResult = _
            MessageBox.Show(String.Format("Are you sure you want to delete ""{0}""?", UserName.Value), "Delete Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If Result = Windows.Forms.DialogResult.Yes Then
            Dim Succeed As Boolean = UserRepository.Delete(User)
            If Succeed Then
                MessageBox.Show("Operation Succeed")
                ' The refresh reruns the current search mode with whatever text is in the box, so
                ' the deleted user's rows drop out of the grid.
                SearchButton_Click(Nothing, EventArgs.Empty)
            Else
                MessageBox.Show("Operation Failed")
            End If
        End If
    End Sub

    Private Sub DeletePhoneButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePhoneButton.Click
        If PhoneTable.SelectedRows.Count = 0 Then Return
        Dim PhoneNumber As DataGridViewCell = PhoneTable.SelectedRows(0).Cells(Util.PhoneTableColumn.PhoneNumber)

        ' create Phone to be passed to PhoneRepository
        Dim Phone As New Phone
        ' The phone is identified to the repository only by its number. The user and department
        ' fields are left unset.
        Phone.PhoneNumber = CStr(PhoneNumber.Value)

        ' process delete action with warnings
        Dim Result As DialogResult = _
            MessageBox.Show(String.Format("Are you sure you want to delete ""{0}""?", PhoneNumber.Value), "Delete Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If Result = Windows.Forms.DialogResult.Yes Then
            Dim Succeed As Boolean = PhoneRepository.Delete(Phone)
            If Succeed Then
                MessageBox.Show("Operation Succeed")
                ' As after a user delete, a successful delete reruns the current search. On
                ' failure the grid keeps showing the old rows.
                SearchButton_Click(Nothing, EventArgs.Empty)
            Else
                MessageBox.Show("Operation Failed")
            End If
        End If
    End Sub

End Class
