<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsertUser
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
		Me.RegularLabel1 = New WinFormComponent.Label.RegularLabel(Me.components)
		Me.NameTextBox = New System.Windows.Forms.TextBox()
		Me.RegularLabel2 = New WinFormComponent.Label.RegularLabel(Me.components)
		Me.RegularLabel3 = New WinFormComponent.Label.RegularLabel(Me.components)
		Me.DepartmentComboBox = New System.Windows.Forms.ComboBox()
		Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
		Me.ResetButton = New WinFormComponent.RegularButton(Me.components)
		Me.SaveButton = New WinFormComponent.RegularButton(Me.components)
		Me.PhoneMaskedBox = New System.Windows.Forms.MaskedTextBox()
		Me.NameTextBoxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.PhoneErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.TableLayoutPanel1.SuspendLayout()
		Me.TableLayoutPanel2.SuspendLayout()
		CType(Me.NameTextBoxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PhoneErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel1.ColumnCount = 3
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.TableLayoutPanel1.Controls.Add(Me.RegularLabel1, 1, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.NameTextBox, 1, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.RegularLabel2, 1, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.RegularLabel3, 1, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.DepartmentComboBox, 1, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.PhoneMaskedBox, 1, 6)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 9
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(870, 400)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'RegularLabel1
		'
		Me.RegularLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.RegularLabel1.AutoSize = True
		Me.RegularLabel1.BackColor = System.Drawing.Color.Transparent
		Me.RegularLabel1.Font = New System.Drawing.Font("Century Gothic", 10.0!)
		Me.RegularLabel1.ForeColor = System.Drawing.Color.White
		Me.RegularLabel1.Location = New System.Drawing.Point(153, 59)
		Me.RegularLabel1.Name = "RegularLabel1"
		Me.RegularLabel1.Size = New System.Drawing.Size(61, 21)
		Me.RegularLabel1.TabIndex = 0
		Me.RegularLabel1.Text = "Name"
		Me.RegularLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'NameTextBox
		'
		Me.NameTextBoxErrorProvider.SetError(Me.NameTextBox, "Name cannot be empty")
		Me.NameTextBox.Location = New System.Drawing.Point(153, 83)
		Me.NameTextBox.Name = "NameTextBox"
		Me.NameTextBox.Size = New System.Drawing.Size(266, 22)
		Me.NameTextBox.TabIndex = 1
		'
		'RegularLabel2
		'
		Me.RegularLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.RegularLabel2.AutoSize = True
		Me.RegularLabel2.BackColor = System.Drawing.Color.Transparent
		Me.RegularLabel2.Font = New System.Drawing.Font("Century Gothic", 10.0!)
		Me.RegularLabel2.ForeColor = System.Drawing.Color.White
		Me.RegularLabel2.Location = New System.Drawing.Point(153, 119)
		Me.RegularLabel2.Name = "RegularLabel2"
		Me.RegularLabel2.Size = New System.Drawing.Size(113, 21)
		Me.RegularLabel2.TabIndex = 2
		Me.RegularLabel2.Text = "Department"
		Me.RegularLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'RegularLabel3
		'
		Me.RegularLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.RegularLabel3.AutoSize = True
		Me.RegularLabel3.BackColor = System.Drawing.Color.Transparent
		Me.RegularLabel3.Font = New System.Drawing.Font("Century Gothic", 10.0!)
		Me.RegularLabel3.ForeColor = System.Drawing.Color.White
		Me.RegularLabel3.Location = New System.Drawing.Point(153, 179)
		Me.RegularLabel3.Name = "RegularLabel3"
		Me.RegularLabel3.Size = New System.Drawing.Size(62, 21)
		Me.RegularLabel3.TabIndex = 4
		Me.RegularLabel3.Text = "Phone"
		Me.RegularLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'DepartmentComboBox
		'
		Me.DepartmentComboBox.FormattingEnabled = True
		Me.DepartmentComboBox.Location = New System.Drawing.Point(153, 143)
		Me.DepartmentComboBox.Name = "DepartmentComboBox"
		Me.DepartmentComboBox.Size = New System.Drawing.Size(266, 24)
		Me.DepartmentComboBox.TabIndex = 6
		'
		'TableLayoutPanel2
		'
		Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.TableLayoutPanel2.ColumnCount = 2
		Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
		Me.TableLayoutPanel2.Controls.Add(Me.ResetButton, 0, 0)
		Me.TableLayoutPanel2.Controls.Add(Me.SaveButton, 1, 0)
		Me.TableLayoutPanel2.Location = New System.Drawing.Point(153, 353)
		Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
		Me.TableLayoutPanel2.RowCount = 1
		Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
		Me.TableLayoutPanel2.Size = New System.Drawing.Size(564, 44)
		Me.TableLayoutPanel2.TabIndex = 7
		'
		'ResetButton
		'
		Me.ResetButton.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.ResetButton.BackColor = System.Drawing.Color.Transparent
		Me.ResetButton.FlatAppearance.BorderSize = 0
		Me.ResetButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.ResetButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.ResetButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ResetButton.Font = New System.Drawing.Font("Century Gothic", 10.0!)
		Me.ResetButton.ForeColor = System.Drawing.Color.White
		Me.ResetButton.Location = New System.Drawing.Point(204, 7)
		Me.ResetButton.Name = "ResetButton"
		Me.ResetButton.Size = New System.Drawing.Size(75, 30)
		Me.ResetButton.TabIndex = 0
		Me.ResetButton.Text = "Reset"
		Me.ResetButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ResetButton.UseVisualStyleBackColor = False
		'
		'SaveButton
		'
		Me.SaveButton.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.SaveButton.BackColor = System.Drawing.Color.Transparent
		Me.SaveButton.FlatAppearance.BorderSize = 0
		Me.SaveButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.SaveButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.SaveButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.SaveButton.Font = New System.Drawing.Font("Century Gothic", 10.0!)
		Me.SaveButton.ForeColor = System.Drawing.Color.White
		Me.SaveButton.Location = New System.Drawing.Point(285, 7)
		Me.SaveButton.Name = "SaveButton"
		Me.SaveButton.Size = New System.Drawing.Size(75, 30)
		Me.SaveButton.TabIndex = 1
		Me.SaveButton.Text = "Save"
		Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.SaveButton.UseVisualStyleBackColor = False
		'
		'PhoneMaskedBox
		'
		Me.PhoneErrorProvider.SetError(Me.PhoneMaskedBox, "Invalid Phone Number")
		Me.PhoneMaskedBox.Location = New System.Drawing.Point(153, 203)
		Me.PhoneMaskedBox.Mask = "99 0000 0000"
		Me.PhoneMaskedBox.Name = "PhoneMaskedBox"
		Me.PhoneMaskedBox.Size = New System.Drawing.Size(266, 22)
		Me.PhoneMaskedBox.TabIndex = 8
		'
		'NameTextBoxErrorProvider
		'
		Me.NameTextBoxErrorProvider.ContainerControl = Me
		'
		'PhoneErrorProvider
		'
		Me.PhoneErrorProvider.ContainerControl = Me
		'
		'InsertUser
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Transparent
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Name = "InsertUser"
		Me.Size = New System.Drawing.Size(870, 400)
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		Me.TableLayoutPanel2.ResumeLayout(False)
		CType(Me.NameTextBoxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PhoneErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
Friend WithEvents RegularLabel1 As WinFormComponent.Label.RegularLabel
Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
Friend WithEvents RegularLabel2 As WinFormComponent.Label.RegularLabel
Friend WithEvents RegularLabel3 As WinFormComponent.Label.RegularLabel
Friend WithEvents DepartmentComboBox As System.Windows.Forms.ComboBox
Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
Friend WithEvents ResetButton As WinFormComponent.RegularButton
Friend WithEvents SaveButton As WinFormComponent.RegularButton
Friend WithEvents PhoneMaskedBox As System.Windows.Forms.MaskedTextBox
Friend WithEvents NameTextBoxErrorProvider As System.Windows.Forms.ErrorProvider
Friend WithEvents PhoneErrorProvider As System.Windows.Forms.ErrorProvider

End Class
