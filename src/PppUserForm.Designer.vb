<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PppUserForm
    Inherits System.Windows.Forms.Form

    'Form dispose override kullanılarak kodlama
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Tasarımcısı bunu gerektirir
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Bunu kod düzenleyici kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PppUserForm))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.BackButton = New System.Windows.Forms.Button()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.UsernameTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.PasswordTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.ProfileComboBox = New System.Windows.Forms.ComboBox()
        Me.CreateButton = New System.Windows.Forms.Button()
        Me.ServiceLabel = New System.Windows.Forms.Label()
        Me.ServiceComboBox = New System.Windows.Forms.ComboBox()
        Me.DragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.HeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Blue
        Me.HeaderPanel.Controls.Add(Me.TitleLabel)
        Me.HeaderPanel.Controls.Add(Me.BackButton)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "Panel1"
        Me.HeaderPanel.Size = New System.Drawing.Size(500, 35)
        Me.HeaderPanel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(11, 6)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(175, 19)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "Create Voucher To User"
        '
        'BackButton
        '
        Me.BackButton.FlatAppearance.BorderSize = 0
        Me.BackButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BackButton.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.BackButton.Location = New System.Drawing.Point(469, 5)
        Me.BackButton.Name = "Button3"
        Me.BackButton.Size = New System.Drawing.Size(23, 23)
        Me.BackButton.TabIndex = 7
        Me.BackButton.UseVisualStyleBackColor = True
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(42, 48)
        Me.SubtitleLabel.Name = "Label10"
        Me.SubtitleLabel.Size = New System.Drawing.Size(85, 19)
        Me.SubtitleLabel.TabIndex = 0
        Me.SubtitleLabel.Text = "Usename :"
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UsernameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.UsernameTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.UsernameTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.UsernameTextBox.HintText = ""
        Me.UsernameTextBox.isPassword = False
        Me.UsernameTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.UsernameTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.UsernameTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.UsernameTextBox.LineThickness = 3
        Me.UsernameTextBox.Location = New System.Drawing.Point(45, 68)
        Me.UsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UsernameTextBox.Name = "TBname"
        Me.UsernameTextBox.Size = New System.Drawing.Size(200, 33)
        Me.UsernameTextBox.TabIndex = 1
        Me.UsernameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.PasswordTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(56, Byte), Integer))
        Me.PasswordTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.PasswordTextBox.HintText = ""
        Me.PasswordTextBox.isPassword = False
        Me.PasswordTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.PasswordTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.PasswordTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.PasswordTextBox.LineThickness = 3
        Me.PasswordTextBox.Location = New System.Drawing.Point(284, 68)
        Me.PasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PasswordTextBox.Name = "TBpassword"
        Me.PasswordTextBox.Size = New System.Drawing.Size(200, 33)
        Me.PasswordTextBox.TabIndex = 2
        Me.PasswordTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'UsernameLabel
        '
        Me.UsernameLabel.AutoSize = True
        Me.UsernameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.UsernameLabel.Location = New System.Drawing.Point(282, 48)
        Me.UsernameLabel.Name = "Label2"
        Me.UsernameLabel.Size = New System.Drawing.Size(91, 19)
        Me.UsernameLabel.TabIndex = 1
        Me.UsernameLabel.Text = "Password :"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(42, 108)
        Me.PasswordLabel.Name = "Label3"
        Me.PasswordLabel.Size = New System.Drawing.Size(63, 19)
        Me.PasswordLabel.TabIndex = 3
        Me.PasswordLabel.Text = "Profile :"
        '
        'ProfileComboBox
        '
        Me.ProfileComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ProfileComboBox.FormattingEnabled = True
        Me.ProfileComboBox.Location = New System.Drawing.Point(45, 133)
        Me.ProfileComboBox.Name = "CBprofile"
        Me.ProfileComboBox.Size = New System.Drawing.Size(200, 27)
        Me.ProfileComboBox.TabIndex = 4
        '
        'CreateButton
        '
        Me.CreateButton.BackColor = System.Drawing.Color.Blue
        Me.CreateButton.FlatAppearance.BorderSize = 0
        Me.CreateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CreateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CreateButton.ForeColor = System.Drawing.Color.White
        Me.CreateButton.Location = New System.Drawing.Point(358, 190)
        Me.CreateButton.Name = "BTcreate"
        Me.CreateButton.Size = New System.Drawing.Size(130, 30)
        Me.CreateButton.TabIndex = 6
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = False
        '
        'ServiceLabel
        '
        Me.ServiceLabel.AutoSize = True
        Me.ServiceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ServiceLabel.Location = New System.Drawing.Point(284, 108)
        Me.ServiceLabel.Name = "Label4"
        Me.ServiceLabel.Size = New System.Drawing.Size(71, 19)
        Me.ServiceLabel.TabIndex = 5
        Me.ServiceLabel.Text = "Service :"
        '
        'ServiceComboBox
        '
        Me.ServiceComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ServiceComboBox.FormattingEnabled = True
        Me.ServiceComboBox.Location = New System.Drawing.Point(284, 133)
        Me.ServiceComboBox.Name = "CBservice"
        Me.ServiceComboBox.Size = New System.Drawing.Size(200, 27)
        Me.ServiceComboBox.TabIndex = 3
        '
        'DragControl
        '
        Me.DragControl.Fixed = True
        Me.DragControl.Horizontal = True
        Me.DragControl.TargetControl = Me.HeaderPanel
        Me.DragControl.Vertical = True
        '
        'PppUserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 246)
        Me.Controls.Add(Me.ServiceComboBox)
        Me.Controls.Add(Me.ServiceLabel)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.ProfileComboBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.UsernameTextBox)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AddUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AddUser"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents BackButton As Button
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents UsernameTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents PasswordTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents UsernameLabel As Label
    Friend WithEvents PasswordLabel As Label
    Friend WithEvents ProfileComboBox As ComboBox
    Friend WithEvents CreateButton As Button
    Friend WithEvents ServiceLabel As Label
    Friend WithEvents ServiceComboBox As ComboBox
    Friend WithEvents DragControl As Bunifu.Framework.UI.BunifuDragControl
End Class
