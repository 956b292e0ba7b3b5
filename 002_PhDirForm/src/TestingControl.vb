' Shows phones with their user and department details in a grid and times a chosen phone-number
' search. Repositories come from Main.Instance in the constructor, so that instance must exist
' before the control is built. Each visibility change reloads every phone and clears the search
' box and timing label. The search button runs the selected search through TimingSearch, then
' refills the grid and shows the elapsed milliseconds.
Imports PhDir
Imports PhDir.Repository
Imports PhDir.Model

Public Class TestingControl
    Private Const DataGridViewEmpty As Integer = 1

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)

        DepartmentRepository = Main.Instance.DepartmentRepository
        UserRepository = Main.Instance.UserRepository
        PhoneRepository = Main.Instance.PhoneRepository

        ' Index 0 makes the plain search the default choice.
        SearchByComboBox.SelectedIndex = 0
        ' The handler is attached here because SearchButton_Click has no Handles clause.
        AddHandler SearchButton.Click, AddressOf SearchButton_Click
    End Sub

    Private Property DepartmentRepository As DepartmentRepository

    Private Property UserRepository As UserRepository

    Private Property PhoneRepository As PhoneRepository

    Private Property Departments As List(Of Department)

    Private Property Phones As List(Of Phone)

    Public Property MainForm As Form

    ''' <summary>
    ''' VisibleChanged fires on hide as well as show, so the full reload runs both times.
    ''' </summary>
    Private Sub TestingControl_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        Phones = PhoneRepository.SelectAll()
        PopulatePhoneTable(Phones)
        SearchTextBox.Text = String.Empty
        TimeResultLabel.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Times the search the combo names, "Plain phone number" or "Encrypted phone number".
    ''' </summary>
    Private Sub SearchButton_Click(sender As Object, e As EventArgs)
        Dim executionTime As TimeSpan
        ' Any index other than 1 falls back to the plain search.
        If SearchByComboBox.SelectedIndex = 1 Then
            Phones = PhoneRepository.TimingSearch(SearchTextBox.Text, AddressOf PhoneRepository.SearchEncrypted, executionTime)
        Else
            Phones = PhoneRepository.TimingSearch(SearchTextBox.Text, AddressOf PhoneRepository.SearchPlain, executionTime)
        End If

        PopulatePhoneTable(Phones)
        TimeResultLabel.Text = String.Format("Execution time: {0} ms", executionTime.TotalMilliseconds)
    End Sub

    Private Sub PopulatePhoneTable(ByVal phones As List(Of Phone))
        ' Clearing first makes each call replace the rows instead of appending to them.
        PhoneTable.Rows.Clear()

        For Each phone As Phone In phones
            ' Values are added in the grid's column order, and each phone must carry a User with a
            ' Department.
            PhoneTable.Rows.Add(phone.User.UserId, phone.User.UserName, phone.User.Department.DepartmentId,
                                phone.User.Department.DepartmentName, phone.PhoneNumber)
        Next
    End Sub
End Class
