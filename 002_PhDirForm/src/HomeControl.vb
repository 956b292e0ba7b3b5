''' <summary>
''' Home screen that switches what the main form shows. Each button asks MainForm to hide all
''' content controls, makes one target panel and the back button visible, and copies its own caption
''' into the heading label. The tester button first checks Tester.HasLogin and shows either the
''' testing panel or a login panel headed "login". MainForm must be assigned before any click, or
''' every handler fails on a null reference.
''' </summary>
Public Class HomeControl

    Public Sub New()
        InitializeComponent()
        ' These combined styles double-buffer painting to reduce flicker.
        MyBase.SetStyle(ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    Public Property MainForm As Form

    Private Sub NewUserButton_Click(sender As Object, e As EventArgs) Handles NewUserButton.Click
        ' Hiding everything first leaves only the newly shown panel visible; every handler repeats
        ' this order.
        MainForm.HideAllContentControls()

        MainForm.InsertUser.Visible = True
        MainForm.BackButton.Visible = True
        MainForm.HeadingLabel.Text = NewUserButton.Text
    End Sub

    Private Sub InsertPhoneButton_Click(sender As Object, e As EventArgs) Handles InsertPhoneButton.Click
        MainForm.HideAllContentControls()

        MainForm.InsertPhone.Visible = True
        MainForm.BackButton.Visible = True
        MainForm.HeadingLabel.Text = InsertPhoneButton.Text
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        MainForm.HideAllContentControls()

        MainForm.Search.Visible = True
        MainForm.BackButton.Visible = True
        MainForm.HeadingLabel.Text = SearchButton.Text
    End Sub

    Private Sub TesterButton_Click(sender As Object, e As EventArgs) Handles TesterButton.Click
        MainForm.HideAllContentControls()

        ' Without a login, the login panel replaces the testing panel, and the back button appears
        ' either way.
        If Tester.HasLogin Then
            MainForm.TestingControl.Visible = True
            MainForm.HeadingLabel.Text = TesterButton.Text
        Else
            MainForm.TesterLogin.Visible = True
            MainForm.HeadingLabel.Text = "login"
        End If

        MainForm.BackButton.Visible = True
    End Sub

    Private Sub EditNameButton_Click(sender As Object, e As EventArgs) Handles EditNameButton.Click
        MainForm.HideAllContentControls()

        MainForm.EditName.Visible = True
        MainForm.BackButton.Visible = True
        MainForm.HeadingLabel.Text = EditNameButton.Text
    End Sub

    Private Sub EditPhoneButton_Click(sender As Object, e As EventArgs) Handles EditPhoneButton.Click
        MainForm.HideAllContentControls()

        MainForm.EditPhone.Visible = True
        MainForm.BackButton.Visible = True
        MainForm.HeadingLabel.Text = EditPhoneButton.Text
    End Sub
End Class
