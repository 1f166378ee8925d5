<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.LoginPanel = New System.Windows.Forms.Panel()
        Me.PortTextBox = New System.Windows.Forms.TextBox()
        Me.ConnectButton = New System.Windows.Forms.Button()
        Me.HostIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.LoginIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.PasswordIconPictureBox = New System.Windows.Forms.PictureBox()
        Me.HostLabel = New System.Windows.Forms.Label()
        Me.LoginLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.LoginTextBox = New System.Windows.Forms.TextBox()
        Me.HostTextBox = New System.Windows.Forms.TextBox()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.FooterDragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.TitleDragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.LoginPanel.SuspendLayout()
        CType(Me.HostIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoginIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Location = New System.Drawing.Point(107, 13)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(197, 25)
        Me.TitleLabel.TabIndex = 8
        Me.TitleLabel.Text = "SETTING MIKROTIK"
        '
        'LoginPanel
        '
        Me.LoginPanel.BackColor = System.Drawing.Color.White
        Me.LoginPanel.Controls.Add(Me.PortTextBox)
        Me.LoginPanel.Controls.Add(Me.ConnectButton)
        Me.LoginPanel.Controls.Add(Me.HostIconPictureBox)
        Me.LoginPanel.Controls.Add(Me.LoginIconPictureBox)
        Me.LoginPanel.Controls.Add(Me.PasswordIconPictureBox)
        Me.LoginPanel.Controls.Add(Me.HostLabel)
        Me.LoginPanel.Controls.Add(Me.LoginLabel)
        Me.LoginPanel.Controls.Add(Me.PasswordLabel)
        Me.LoginPanel.Controls.Add(Me.PasswordTextBox)
        Me.LoginPanel.Controls.Add(Me.LoginTextBox)
        Me.LoginPanel.Controls.Add(Me.HostTextBox)
        Me.LoginPanel.Controls.Add(Me.TitleLabel)
        Me.LoginPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LoginPanel.Location = New System.Drawing.Point(0, 0)
        Me.LoginPanel.Name = "LoginPanel"
        Me.LoginPanel.Size = New System.Drawing.Size(462, 472)
        Me.LoginPanel.TabIndex = 9
        '
        'PortTextBox
        '
        Me.PortTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox.Location = New System.Drawing.Point(226, 274)
        Me.PortTextBox.MaxLength = 50
        Me.PortTextBox.Name = "PortTextBox"
        Me.PortTextBox.Size = New System.Drawing.Size(224, 34)
        Me.PortTextBox.TabIndex = 6
        '
        'ConnectButton
        '
        Me.ConnectButton.BackColor = System.Drawing.Color.Blue
        Me.ConnectButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ConnectButton.FlatAppearance.BorderSize = 0
        Me.ConnectButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ConnectButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectButton.ForeColor = System.Drawing.Color.White
        Me.ConnectButton.Location = New System.Drawing.Point(0, 388)
        Me.ConnectButton.Name = "ConnectButton"
        Me.ConnectButton.Size = New System.Drawing.Size(462, 84)
        Me.ConnectButton.TabIndex = 7
        Me.ConnectButton.Text = "CONNECT"
        Me.ConnectButton.UseVisualStyleBackColor = True
        '
        'HostIconPictureBox
        '
        Me.HostIconPictureBox.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.HostIconPictureBox.Location = New System.Drawing.Point(23, 60)
        Me.HostIconPictureBox.Name = "HostIconPictureBox"
        Me.HostIconPictureBox.Size = New System.Drawing.Size(42, 35)
        Me.HostIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HostIconPictureBox.TabIndex = 12
        Me.HostIconPictureBox.TabStop = False
        '
        'LoginIconPictureBox
        '
        Me.LoginIconPictureBox.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.LoginIconPictureBox.Location = New System.Drawing.Point(23, 351)
        Me.LoginIconPictureBox.Name = "LoginIconPictureBox"
        Me.LoginIconPictureBox.Size = New System.Drawing.Size(42, 22)
        Me.LoginIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LoginIconPictureBox.TabIndex = 11
        Me.LoginIconPictureBox.TabStop = False
        '
        'PasswordIconPictureBox
        '
        Me.PasswordIconPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PasswordIconPictureBox.Location = New System.Drawing.Point(23, 409)
        Me.PasswordIconPictureBox.Name = "PasswordIconPictureBox"
        Me.PasswordIconPictureBox.Size = New System.Drawing.Size(42, 33)
        Me.PasswordIconPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PasswordIconPictureBox.TabIndex = 10
        Me.PasswordIconPictureBox.TabStop = False
        '
        'HostLabel
        '
        Me.HostLabel.AutoSize = True
        Me.HostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostLabel.Location = New System.Drawing.Point(71, 56)
        Me.HostLabel.Name = "HostLabel"
        Me.HostLabel.Size = New System.Drawing.Size(30, 17)
        Me.HostLabel.TabIndex = 9
        Me.HostLabel.Text = "IP"
        '
        'LoginLabel
        '
        Me.LoginLabel.AutoSize = True
        Me.LoginLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginLabel.Location = New System.Drawing.Point(71, 206)
        Me.LoginLabel.Name = "LoginLabel"
        Me.LoginLabel.Size = New System.Drawing.Size(96, 17)
        Me.LoginLabel.TabIndex = 9
        Me.LoginLabel.Text = "USERMIKROTIK"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(71, 353)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(117, 17)
        Me.PasswordLabel.TabIndex = 9
        Me.PasswordLabel.Text = "PASSWORDMIKROTIK"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(226, 345)
        Me.PasswordTextBox.MaxLength = 50
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(224, 34)
        Me.PasswordTextBox.TabIndex = 6
        '
        'LoginTextBox
        '
        Me.LoginTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginTextBox.Location = New System.Drawing.Point(226, 198)
        Me.LoginTextBox.MaxLength = 50
        Me.LoginTextBox.Name = "LoginTextBox"
        Me.LoginTextBox.Size = New System.Drawing.Size(224, 34)
        Me.LoginTextBox.TabIndex = 6
        '
        'HostTextBox
        '
        Me.HostTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostTextBox.Location = New System.Drawing.Point(226, 49)
        Me.HostTextBox.MaxLength = 50
        Me.HostTextBox.Name = "HostTextBox"
        Me.HostTextBox.Size = New System.Drawing.Size(224, 34)
        Me.HostTextBox.TabIndex = 6
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(404, 13)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(0, 25)
        Me.FooterLabel.TabIndex = 8
        Me.FooterLabel.Text = ""
        '
        'ExitButton
        '
        Me.ExitButton.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.ExitButton.FlatAppearance.BorderSize = 0
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Location = New System.Drawing.Point(428, 10)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(25, 27)
        Me.ExitButton.TabIndex = 5
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.FooterLabel)
        Me.FooterPanel.Controls.Add(Me.ExitButton)
        Me.FooterPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FooterPanel.Location = New System.Drawing.Point(0, 0)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(462, 51)
        Me.FooterPanel.TabIndex = 10
        '
        'FooterDragControl
        '
        Me.FooterDragControl.Fixed = True
        Me.FooterDragControl.Horizontal = True
        Me.FooterDragControl.TargetControl = Me.FooterPanel
        Me.FooterDragControl.Vertical = True
        '
        'TitleDragControl
        '
        Me.TitleDragControl.Fixed = True
        Me.TitleDragControl.Horizontal = True
        Me.TitleDragControl.TargetControl = Me.FooterLabel
        Me.TitleDragControl.Vertical = True
        '
        'LoginForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Blue
        Me.ClientSize = New System.Drawing.Size(462, 523)
        Me.Controls.Add(Me.LoginPanel)
        Me.Controls.Add(Me.FooterPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remote Mikrotik"
        Me.LoginPanel.ResumeLayout(False)
        Me.LoginPanel.PerformLayout()
        CType(Me.HostIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoginIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterPanel.ResumeLayout(False)
        Me.FooterPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TitleLabel As Label
    Friend WithEvents LoginPanel As Panel
    Friend WithEvents FooterLabel As Label
    Friend WithEvents ExitButton As Button
    Friend WithEvents ConnectButton As Button
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents FooterDragControl As Bunifu.Framework.UI.BunifuDragControl
    Friend WithEvents TitleDragControl As Bunifu.Framework.UI.BunifuDragControl
    Friend WithEvents PasswordTextBox As TextBox
    Friend WithEvents LoginTextBox As TextBox
    Friend WithEvents HostTextBox As TextBox
    Friend WithEvents HostLabel As Label
    Friend WithEvents LoginLabel As Label
    Friend WithEvents PasswordLabel As Label
    Friend WithEvents HostIconPictureBox As PictureBox
    Friend WithEvents LoginIconPictureBox As PictureBox
    Friend WithEvents PasswordIconPictureBox As PictureBox
    Friend WithEvents PortTextBox As TextBox
End Class
