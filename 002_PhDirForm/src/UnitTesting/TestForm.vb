Imports NUnit.Framework

Namespace UnitTesting
''' <summary>
''' WinForms controls need a single-threaded apartment, so every test in the fixture runs on an STA
''' thread.
''' </summary>
<TestFixture(), Apartment(Threading.ApartmentState.STA)>
Public Class TestForm
    Private form As Form

    <SetUp()>
    Public Sub ShowForm()
        ' A new form is shown for each test, so the Visible checks and PerformClick calls act on
        ' live controls.
        form = New Form()
        form.Show()
    End Sub

    <TearDown()>
    Public Sub CloseForm()
        form.Dispose()
    End Sub

    <Test()>
    Public Sub StartingOpensTheHomeScreenOverASetUpPhoneDb()
        Dim homeShown As Boolean
        ' The timer ticks only once Application.Run is pumping messages. It stops itself first so
        ' the check runs once, then presses Close to end Run.
        Dim timer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' This is the form instance that the VB application framework
                                   ' started, not the fixture's own form.
                                   Dim started = My.MyProject.Forms.Form
                                   homeShown = started.HomeControl.Visible And Not started.BackButton.Visible And started.HeadingLabel.Text = "home"
                                   started.CloseButton.PerformClick()
                               End Sub

        My.MyProject.Application.Run(New String() {})

        Assert.IsTrue(homeShown)
        ' After Run returns, the database it set up is expected to hold the 5 seeded departments.
        Assert.AreEqual(5, PhDir.Main.Instance.DepartmentRepository.SelectAll.Count)
    End Sub

    <Test()>
    Public Sub EachTileShowsItsScreenAndBackReturnsHome()
        Dim home = form.HomeControl
        ' The tester tile opens the testing screen if a login is already held, and the login
        ' screen otherwise.
        Dim tester As Control = If(PhDirForm.Tester.HasLogin, form.TestingControl, form.TesterLogin)
        Dim screens As New Dictionary(Of Button, Control) From {
            {home.NewUserButton, form.InsertUser}, {home.InsertPhoneButton, form.InsertPhone},
            {home.SearchButton, form.Search}, {home.EditNameButton, form.EditName},
            {home.EditPhoneButton, form.EditPhone}, {home.TesterButton, tester}}

        For Each tile In screens
            tile.Key.PerformClick()
            Assert.IsTrue(tile.Value.Visible, tile.Key.Text)
            ' Only one screen in ContentPanel may be visible at a time.
            Assert.AreEqual(1, form.ContentPanel.Controls.Cast(Of Control).Count(Function(screen) screen.Visible))
            ' The heading takes the tile's text, except on the login screen, whose heading is
            ' "login".
            Assert.AreEqual(If(tile.Value Is form.TesterLogin, "login", tile.Key.Text), form.HeadingLabel.Text)
            Assert.IsTrue(form.BackButton.Visible)

            form.BackButton.PerformClick()
            Assert.IsTrue(home.Visible)
            Assert.IsFalse(tile.Value.Visible)
            Assert.IsFalse(form.BackButton.Visible)
            Assert.AreEqual("home", form.HeadingLabel.Text)
        Next
    End Sub

    <Test()>
    Public Sub CaptionDragsAndCloses()
        ' OnMouseDown is protected, so reflection is used to simulate a left press at (10, 10) on
        ' the caption.
        Dim onMouseDown = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onMouseDown.Invoke(form.CaptionPanel, {New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)})
        Assert.AreEqual(1, form.Opacity)

        form.CloseButton.PerformClick()
        Assert.IsTrue(form.IsDisposed)
    End Sub

    ''' <summary>
    ''' Order(1) runs this first in the fixture, before TimingSearch… logs the tester in directly.
    ''' </summary>
    <Test(), Order(1)>
    Public Sub TesterLoginRefusesAWrongPasswordAndLetsTheTesterIn()
        Dim login = form.TesterLogin
        form.HomeControl.TesterButton.PerformClick()
        login.UsernameTextBox.Text = "tester"
        login.PasswordMaskedBox.Text = "wrong"
        login.LoginButton.PerformClick()
        Assert.IsTrue(login.FailLogin.Visible)
        Assert.IsFalse(form.TestingControl.Visible)

        login.PasswordMaskedBox.Text = "testing"
        login.LoginButton.PerformClick()
        Assert.IsTrue(form.TestingControl.Visible)
        Assert.AreEqual("testing functionality", form.HeadingLabel.Text)

        ' Going back and reopening the tile skips the login, so the login must outlast the screen.
        form.BackButton.PerformClick()
        form.HomeControl.TesterButton.PerformClick()
        Assert.IsTrue(form.TestingControl.Visible)
    End Sub

    <Test()>
    Public Sub TimingSearchFillsTheTableAndTheTimeForBothSearches()
        Dim testing = form.TestingControl
        ' Logging in directly keeps this test independent of the login test.
        Tester.Login("tester", "testing")
        form.HomeControl.TesterButton.PerformClick()
        ' The +1 counts the grid's empty new-row placeholder.
        Assert.AreEqual(PhDir.Main.Instance.PhoneRepository.SelectAll.Count + 1, testing.PhoneTable.Rows.Count)

        For Each search In {"Plain phone number", "Encrypted phone number"}
            testing.SearchByComboBox.SelectedItem = search
            ' The label is cleared so that the " ms" check proves this search wrote it.
            testing.TimeResultLabel.Text = String.Empty
            testing.SearchTextBox.Text = "03 9111 1111"
            testing.SearchButton.PerformClick()

            ' Two rows means one match plus the placeholder row; column 1 holds the user name.
            Assert.AreEqual(2, testing.PhoneTable.Rows.Count, search)
            Assert.AreEqual("Aang", testing.PhoneTable.Rows(0).Cells(1).Value)
            StringAssert.Contains(" ms", testing.TimeResultLabel.Text)
        Next
    End Sub
End Class
End Namespace
