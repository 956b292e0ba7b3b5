<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HomeControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.InsertPhoneButton = New WinFormComponent.RegularButton(Me.components)
        Me.EditPhoneButton = New WinFormComponent.RegularButton(Me.components)
        Me.NewUserButton = New WinFormComponent.RegularButton(Me.components)
        Me.TesterButton = New WinFormComponent.RegularButton(Me.components)
        Me.SearchButton = New WinFormComponent.RegularButton(Me.components)
        Me.EditNameButton = New WinFormComponent.RegularButton(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 400)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.NewUserButton, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(150, 60)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(570, 140)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.InsertPhoneButton, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.EditPhoneButton, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(285, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(285, 140)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TesterButton, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.SearchButton, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.EditNameButton, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(150, 200)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(570, 140)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'InsertPhoneButton
        '
        Me.InsertPhoneButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InsertPhoneButton.BackColor = System.Drawing.Color.SteelBlue
        Me.InsertPhoneButton.FlatAppearance.BorderSize = 0
        Me.InsertPhoneButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.InsertPhoneButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.InsertPhoneButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsertPhoneButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsertPhoneButton.ForeColor = System.Drawing.Color.White
        Me.InsertPhoneButton.Image = My.Resources.Resources.MB_0008_phone
        Me.InsertPhoneButton.Location = New System.Drawing.Point(3, 3)
        Me.InsertPhoneButton.Name = "InsertPhoneButton"
        Me.InsertPhoneButton.Size = New System.Drawing.Size(136, 134)
        Me.InsertPhoneButton.TabIndex = 0
        Me.InsertPhoneButton.Text = "insert phone"
        Me.InsertPhoneButton.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.InsertPhoneButton.UseVisualStyleBackColor = False
        '
        'EditPhoneButton
        '
        Me.EditPhoneButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditPhoneButton.BackColor = System.Drawing.Color.SlateBlue
        Me.EditPhoneButton.FlatAppearance.BorderSize = 0
        Me.EditPhoneButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.EditPhoneButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.EditPhoneButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditPhoneButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPhoneButton.ForeColor = System.Drawing.Color.White
        Me.EditPhoneButton.Image = My.Resources.Resources.MB_0011_pen
        Me.EditPhoneButton.Location = New System.Drawing.Point(145, 3)
        Me.EditPhoneButton.Name = "EditPhoneButton"
        Me.EditPhoneButton.Size = New System.Drawing.Size(137, 134)
        Me.EditPhoneButton.TabIndex = 2
        Me.EditPhoneButton.Text = "edit phone"
        Me.EditPhoneButton.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.EditPhoneButton.UseVisualStyleBackColor = False
        '
        'NewUserButton
        '
        Me.NewUserButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewUserButton.BackColor = System.Drawing.Color.ForestGreen
        Me.NewUserButton.FlatAppearance.BorderSize = 0
        Me.NewUserButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.NewUserButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.NewUserButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NewUserButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewUserButton.ForeColor = System.Drawing.Color.White
        Me.NewUserButton.Image = My.Resources.Resources.MB_0019_plus1
        Me.NewUserButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NewUserButton.Location = New System.Drawing.Point(3, 3)
        Me.NewUserButton.Name = "NewUserButton"
        Me.NewUserButton.Size = New System.Drawing.Size(279, 134)
        Me.NewUserButton.TabIndex = 1
        Me.NewUserButton.Text = "add new user"
        Me.NewUserButton.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.NewUserButton.UseVisualStyleBackColor = False
        '
        'TesterButton
        '
        Me.TesterButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TesterButton.BackColor = System.Drawing.Color.Peru
        Me.TesterButton.FlatAppearance.BorderSize = 0
        Me.TesterButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.TesterButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.TesterButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TesterButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TesterButton.ForeColor = System.Drawing.Color.White
        Me.TesterButton.Image = My.Resources.Resources.MB_0019_profiles
        Me.TesterButton.Location = New System.Drawing.Point(287, 3)
        Me.TesterButton.Name = "TesterButton"
        Me.TesterButton.Size = New System.Drawing.Size(280, 134)
        Me.TesterButton.TabIndex = 0
        Me.TesterButton.Text = "testing functionality"
        Me.TesterButton.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.TesterButton.UseVisualStyleBackColor = False
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.BackColor = System.Drawing.Color.DarkOrange
        Me.SearchButton.FlatAppearance.BorderSize = 0
        Me.SearchButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.SearchButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.SearchButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SearchButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchButton.ForeColor = System.Drawing.Color.White
        Me.SearchButton.Image = My.Resources.Resources.MS_0000s_0036_search
        Me.SearchButton.Location = New System.Drawing.Point(145, 3)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(136, 134)
        Me.SearchButton.TabIndex = 1
        Me.SearchButton.Text = "search"
        Me.SearchButton.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.SearchButton.UseVisualStyleBackColor = False
        '
        'EditNameButton
        '
        Me.EditNameButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditNameButton.BackColor = System.Drawing.Color.OliveDrab
        Me.EditNameButton.FlatAppearance.BorderSize = 0
        Me.EditNameButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.EditNameButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.EditNameButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditNameButton.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditNameButton.ForeColor = System.Drawing.Color.White
        Me.EditNameButton.Image = My.Resources.Resources.messanger
        Me.EditNameButton.Location = New System.Drawing.Point(3, 3)
        Me.EditNameButton.Name = "EditNameButton"
        Me.EditNameButton.Size = New System.Drawing.Size(136, 134)
        Me.EditNameButton.TabIndex = 1
        Me.EditNameButton.Text = "edit user"
        Me.EditNameButton.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.EditNameButton.UseVisualStyleBackColor = False
        '
        'HomeControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "HomeControl"
        Me.Size = New System.Drawing.Size(870, 400)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents NewUserButton As WinFormComponent.RegularButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents InsertPhoneButton As WinFormComponent.RegularButton
    Friend WithEvents SearchButton As WinFormComponent.RegularButton
    Friend WithEvents TesterButton As WinFormComponent.RegularButton
    Friend WithEvents EditNameButton As WinFormComponent.RegularButton
    Friend WithEvents EditPhoneButton As WinFormComponent.RegularButton
End Class
