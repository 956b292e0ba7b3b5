' The main borderless window stacks eight screen controls inside ContentPanel and switches between
' them by changing their visibility. The constructor builds the designer controls first, then the
' screens, and only then gives HomeControl its back-reference to the form. Search, TesterLogin and
' TestingControl receive that reference during screen setup. Pressing the left button on
' CaptionPanel hands the drag to Windows through two native calls. BackButton hides every child of
' ContentPanel before showing HomeControl again.
Partial Public Class Form
    Inherits WinFormComponent.RegularForm

    Protected Const DropShadow = WinFormComponent.ConstantClass.DROP_SHADOW

    'move borderless form
    Public Const WmNclButtonDown = &HA1
    ''' <summary>
    ''' HtCaption is the title-bar hit-test code. Sent as wParam with WmNclButtonDown (0xA1), it
    ''' makes Windows treat a press anywhere as a press on a title bar, even though the form has
    ''' none.
    ''' </summary>
    Public Const HtCaption = &H2

    <Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Int32, _
                                       ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function

    ''' <summary>
    ''' Must run before SendMessage, because the panel took mouse capture on button-down and Windows
    ''' needs it released to run its own move loop.
    ''' </summary>
    <Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="ReleaseCapture")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function

    'Form content controls
    Friend WithEvents HomeControl As HomeControl
    Friend WithEvents InsertUser As InsertUser
    Friend WithEvents InsertPhone As InsertPhone
    Friend WithEvents Search As Search
    Friend WithEvents EditName As EditName
    Friend WithEvents EditPhone As EditPhone
    Friend WithEvents TesterLogin As TesterLogin
    Friend WithEvents TestingControl As TestingControl

    ''' <summary>
    ''' Every screen sits at (0,0) with ContentPanel's size, as scaled, so they sit stacked and
    ''' only visibility decides which one shows. HomeControl is the only screen not hidden at start.
    ''' </summary>
    Sub InitializeContentControls()

        HomeControl = New HomeControl
        InsertUser = New InsertUser
        InsertPhone = New InsertPhone
        Search = New Search
        EditName = New EditName
        EditPhone = New EditPhone
        TesterLogin = New TesterLogin
        TestingControl = New TestingControl

        ContentPanel.Controls.Add(HomeControl)
        ContentPanel.Controls.Add(InsertUser)
        ContentPanel.Controls.Add(InsertPhone)
        ContentPanel.Controls.Add(Search)
        ContentPanel.Controls.Add(EditName)
        ContentPanel.Controls.Add(EditPhone)
        ContentPanel.Controls.Add(TesterLogin)
        ContentPanel.Controls.Add(TestingControl)

        HomeControl.BackColor = Color.Transparent
        HomeControl.Location = New Point(0, 0)
        ' Stays Nothing until New assigns Me after this method returns.
        HomeControl.MainForm = Nothing
        HomeControl.Name = "HomeControl"
        ' The size is copied once, and no Anchor or Dock is set, so screens won't follow a later
        ' ContentPanel resize.
        HomeControl.Size = ContentPanel.Size
        HomeControl.TabIndex = 0


        InsertUser.BackColor = Color.Transparent
        InsertUser.Location = New Point(0, 0)
        InsertUser.Name = "InsertUser"
        InsertUser.Size = ContentPanel.Size
        InsertUser.TabIndex = 1
        InsertUser.Visible = False

        InsertPhone.BackColor = Color.Transparent
        InsertPhone.Location = New Point(0, 0)
        InsertPhone.Name = "InsertPhone"
        InsertPhone.Size = ContentPanel.Size
        InsertPhone.TabIndex = 2
        InsertPhone.Visible = False

        Search.BackColor = Color.Transparent
        Search.Location = New Point(0, 0)
        Search.Name = "Search"
        Search.Size = ContentPanel.Size
        Search.TabIndex = 3
        Search.Visible = False
        Search.MainForm = Me

        EditName.BackColor = Color.Transparent
        EditName.Location = New Point(0, 0)
        EditName.Name = "EditName"
        EditName.Size = ContentPanel.Size
        EditName.TabIndex = 4
        EditName.Visible = False

        EditPhone.BackColor = Color.Transparent
        EditPhone.Location = New Point(0, 0)
        EditPhone.Name = "EditPhone"
        EditPhone.Size = ContentPanel.Size
        EditPhone.TabIndex = 5
        EditPhone.Visible = False

        TesterLogin.BackColor = Color.Transparent
        TesterLogin.Location = New Point(0, 0)
        TesterLogin.Name = "TesterLogin"
        TesterLogin.Size = ContentPanel.Size
        TesterLogin.TabIndex = 6
        TesterLogin.Visible = False
        TesterLogin.MainForm = Me

        TestingControl.BackColor = Color.Transparent
        TestingControl.Location = New Point(0, 0)
        TestingControl.Name = "TestingControl"
        TestingControl.Size = ContentPanel.Size
        TestingControl.TabIndex = 7
        TestingControl.Visible = False
        TestingControl.MainForm = Me
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, since it reads ContentPanel.Size and adds children to
        ' ContentPanel, which the designer code creates.
        InitializeContentControls()
        ' Add any initialization after the InitializeComponent() call.
        HomeControl.MainForm = Me
        Me.Invalidate()
        ' The form paints everything itself during WM_PAINT into an off-screen buffer, cutting
        ' flicker from the stacked transparent screens.
        SetStyle(ControlStyles.UserPaint Or _
                  ControlStyles.AllPaintingInWmPaint Or _
                  ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Private Sub CaptionPanel_MouseDown(sender As Object, e As MouseEventArgs) Handles CaptionPanel.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' SendMessage returns only when Windows' modal move loop ends, so the window stays
            ' half transparent for the whole drag and is restored once the button is released.
            Me.Opacity = 0.5
            ReleaseCapture()
            SendMessage(Me.Handle, WmNclButtonDown, HtCaption, 0)
            Me.Opacity = 1
        End If
    End Sub

    Private Sub MinimizeButton_Click(sender As Object, e As EventArgs) Handles MinimizeButton.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub BackButton_Click(sender As Object, e As EventArgs) Handles BackButton.Click
        HideAllContentControls()
        Me.HomeControl.Visible = True
        ' Home is the root screen, so there is nothing to go back to from it.
        Me.BackButton.Visible = False
        HeadingLabel.Text = "home"
    End Sub

    Sub HideAllContentControls()
        ' Hides every child of ContentPanel, not only the eight screens, so no screen stays
        ' visible under the one shown next.
        For Each cntrl As Control In ContentPanel.Controls
            cntrl.Visible = False
        Next
    End Sub
End Class
