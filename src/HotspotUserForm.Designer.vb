<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HotspotUserForm
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HotspotUserForm))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ServerComboBox = New System.Windows.Forms.ComboBox()
        Me.ServerLabel = New System.Windows.Forms.Label()
        Me.LimitTextBox = New System.Windows.Forms.TextBox()
        Me.LimitUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.LimitCheckBox = New System.Windows.Forms.CheckBox()
        Me.LimitLabel = New System.Windows.Forms.Label()
        Me.UptimeAmountComboBox = New System.Windows.Forms.ComboBox()
        Me.UptimeUnitComboBox = New System.Windows.Forms.ComboBox()
        Me.UptimeScaleComboBox = New System.Windows.Forms.ComboBox()
        Me.UptimeCheckBox = New System.Windows.Forms.CheckBox()
        Me.UptimeLabel = New System.Windows.Forms.Label()
        Me.UptimeUnitLabel = New System.Windows.Forms.Label()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.ProfileComboBox = New System.Windows.Forms.ComboBox()
        Me.ProfileLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UserTextBox = New System.Windows.Forms.TextBox()
        Me.UserLabel = New System.Windows.Forms.Label()
        Me.DragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.HeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.Blue
        Me.HeaderPanel.Controls.Add(Me.TitleLabel)
        Me.HeaderPanel.Controls.Add(Me.CloseButton)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(8, 8)
        Me.HeaderPanel.Name = "Panel1"
        Me.HeaderPanel.Size = New System.Drawing.Size(414, 43)
        Me.HeaderPanel.TabIndex = 9
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(3, 11)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(135, 20)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "Add more manual"
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(377, -1)
        Me.CloseButton.Name = "Button3"
        Me.CloseButton.Size = New System.Drawing.Size(37, 43)
        Me.CloseButton.TabIndex = 0
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ServerComboBox
        '
        Me.ServerComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerComboBox.FormattingEnabled = True
        Me.ServerComboBox.Location = New System.Drawing.Point(173, 73)
        Me.ServerComboBox.Name = "CBhsserver2"
        Me.ServerComboBox.Size = New System.Drawing.Size(231, 25)
        Me.ServerComboBox.TabIndex = 69
        '
        'ServerLabel
        '
        Me.ServerLabel.AutoSize = True
        Me.ServerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerLabel.Location = New System.Drawing.Point(170, 47)
        Me.ServerLabel.Name = "Label90"
        Me.ServerLabel.Size = New System.Drawing.Size(55, 17)
        Me.ServerLabel.TabIndex = 90
        Me.ServerLabel.Text = "Server "
        '
        'LimitTextBox
        '
        Me.LimitTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimitTextBox.Location = New System.Drawing.Point(173, 228)
        Me.LimitTextBox.Name = "TBmanlimit"
        Me.LimitTextBox.Size = New System.Drawing.Size(147, 23)
        Me.LimitTextBox.TabIndex = 89
        '
        'LimitUnitComboBox
        '
        Me.LimitUnitComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimitUnitComboBox.FormattingEnabled = True
        Me.LimitUnitComboBox.Location = New System.Drawing.Point(177, 176)
        Me.LimitUnitComboBox.Name = "CBmanlimit2"
        Me.LimitUnitComboBox.Size = New System.Drawing.Size(203, 25)
        Me.LimitUnitComboBox.TabIndex = 87
        '
        'LimitCheckBox
        '
        Me.LimitCheckBox.AutoSize = True
        Me.LimitCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimitCheckBox.Location = New System.Drawing.Point(173, 150)
        Me.LimitCheckBox.Name = "CBmanlimit"
        Me.LimitCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.LimitCheckBox.TabIndex = 86
        Me.LimitCheckBox.Text = ""
        Me.LimitCheckBox.UseVisualStyleBackColor = True
        '
        'LimitLabel
        '
        Me.LimitLabel.AutoSize = True
        Me.LimitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimitLabel.Location = New System.Drawing.Point(170, 125)
        Me.LimitLabel.Name = "Label66"
        Me.LimitLabel.Size = New System.Drawing.Size(69, 17)
        Me.LimitLabel.TabIndex = 88
        Me.LimitLabel.Text = "Mac lock"
        '
        'UptimeAmountComboBox
        '
        Me.UptimeAmountComboBox.Enabled = False
        Me.UptimeAmountComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeAmountComboBox.FormattingEnabled = True
        Me.UptimeAmountComboBox.Location = New System.Drawing.Point(22, 176)
        Me.UptimeAmountComboBox.Name = "ComboBox3"
        Me.UptimeAmountComboBox.Size = New System.Drawing.Size(147, 25)
        Me.UptimeAmountComboBox.TabIndex = 85
        '
        'UptimeUnitComboBox
        '
        Me.UptimeUnitComboBox.Enabled = False
        Me.UptimeUnitComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeUnitComboBox.FormattingEnabled = True
        Me.UptimeUnitComboBox.Location = New System.Drawing.Point(19, 228)
        Me.UptimeUnitComboBox.Name = "ComboBox4"
        Me.UptimeUnitComboBox.Size = New System.Drawing.Size(151, 25)
        Me.UptimeUnitComboBox.TabIndex = 84
        '
        'UptimeScaleComboBox
        '
        Me.UptimeScaleComboBox.Enabled = False
        Me.UptimeScaleComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeScaleComboBox.FormattingEnabled = True
        Me.UptimeScaleComboBox.Location = New System.Drawing.Point(19, 176)
        Me.UptimeScaleComboBox.Name = "ComboBox5"
        Me.UptimeScaleComboBox.Size = New System.Drawing.Size(151, 25)
        Me.UptimeScaleComboBox.TabIndex = 83
        '
        'UptimeCheckBox
        '
        Me.UptimeCheckBox.AutoSize = True
        Me.UptimeCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeCheckBox.Location = New System.Drawing.Point(22, 150)
        Me.UptimeCheckBox.Name = "CBmanuptime"
        Me.UptimeCheckBox.Size = New System.Drawing.Size(15, 14)
        Me.UptimeCheckBox.TabIndex = 82
        Me.UptimeCheckBox.Text = ""
        Me.UptimeCheckBox.UseVisualStyleBackColor = True
        '
        'UptimeLabel
        '
        Me.UptimeLabel.AutoSize = True
        Me.UptimeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeLabel.Location = New System.Drawing.Point(19, 125)
        Me.UptimeLabel.Name = "Label67"
        Me.UptimeLabel.Size = New System.Drawing.Size(63, 17)
        Me.UptimeLabel.TabIndex = 81
        Me.UptimeLabel.Text = "Uptime"
        '
        'UptimeUnitLabel
        '
        Me.UptimeUnitLabel.AutoSize = True
        Me.UptimeUnitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UptimeUnitLabel.Location = New System.Drawing.Point(21, 88)
        Me.UptimeUnitLabel.Name = "Label68"
        Me.UptimeUnitLabel.Size = New System.Drawing.Size(73, 20)
        Me.UptimeUnitLabel.TabIndex = 80
        Me.UptimeUnitLabel.Text = "Timelimit"
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.Blue
        Me.SubmitButton.FlatAppearance.BorderSize = 0
        Me.SubmitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubmitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.White
        Me.SubmitButton.Location = New System.Drawing.Point(259, 281)
        Me.SubmitButton.Name = "Button9"
        Me.SubmitButton.Size = New System.Drawing.Size(121, 43)
        Me.SubmitButton.TabIndex = 78
        Me.SubmitButton.Text = "Create"
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'ProfileComboBox
        '
        Me.ProfileComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileComboBox.FormattingEnabled = True
        Me.ProfileComboBox.Location = New System.Drawing.Point(22, 73)
        Me.ProfileComboBox.Name = "CBmanprof"
        Me.ProfileComboBox.Size = New System.Drawing.Size(122, 25)
        Me.ProfileComboBox.TabIndex = 76
        '
        'ProfileLabel
        '
        Me.ProfileLabel.AutoSize = True
        Me.ProfileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileLabel.Location = New System.Drawing.Point(20, 47)
        Me.ProfileLabel.Name = "Label36"
        Me.ProfileLabel.Size = New System.Drawing.Size(66, 17)
        Me.ProfileLabel.TabIndex = 77
        Me.ProfileLabel.Text = "Profile: "
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordTextBox.Location = New System.Drawing.Point(173, 337)
        Me.PasswordTextBox.Name = "TBmanpass"
        Me.PasswordTextBox.Size = New System.Drawing.Size(147, 23)
        Me.PasswordTextBox.TabIndex = 75
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordLabel.Location = New System.Drawing.Point(170, 312)
        Me.PasswordLabel.Name = "Label35"
        Me.PasswordLabel.Size = New System.Drawing.Size(69, 17)
        Me.PasswordLabel.TabIndex = 74
        Me.PasswordLabel.Text = "Password "
        '
        'UserTextBox
        '
        Me.UserTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserTextBox.Location = New System.Drawing.Point(19, 337)
        Me.UserTextBox.Name = "TBmanuser"
        Me.UserTextBox.Size = New System.Drawing.Size(147, 23)
        Me.UserTextBox.TabIndex = 73
        '
        'UserLabel
        '
        Me.UserLabel.AutoSize = True
        Me.UserLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLabel.Location = New System.Drawing.Point(19, 312)
        Me.UserLabel.Name = "Label33"
        Me.UserLabel.Size = New System.Drawing.Size(73, 17)
        Me.UserLabel.TabIndex = 71
        Me.UserLabel.Text = "Username"
        '
        'DragControl
        '
        Me.DragControl.Fixed = True
        Me.DragControl.Horizontal = True
        Me.DragControl.TargetControl = Me.HeaderPanel
        Me.DragControl.Vertical = True
        '
        'HotspotUserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 445)
        Me.Controls.Add(Me.ServerComboBox)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.LimitTextBox)
        Me.Controls.Add(Me.LimitUnitComboBox)
        Me.Controls.Add(Me.LimitCheckBox)
        Me.Controls.Add(Me.LimitLabel)
        Me.Controls.Add(Me.UptimeAmountComboBox)
        Me.Controls.Add(Me.UptimeUnitComboBox)
        Me.Controls.Add(Me.UptimeScaleComboBox)
        Me.Controls.Add(Me.UptimeCheckBox)
        Me.Controls.Add(Me.UptimeLabel)
        Me.Controls.Add(Me.UptimeUnitLabel)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.ProfileComboBox)
        Me.Controls.Add(Me.ProfileLabel)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.UserTextBox)
        Me.Controls.Add(Me.UserLabel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "menuaddmanuser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "menuaddmanuser"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents CloseButton As Button
    Friend WithEvents ServerComboBox As ComboBox
    Friend WithEvents ServerLabel As Label
    Friend WithEvents LimitTextBox As TextBox
    Friend WithEvents LimitUnitComboBox As ComboBox
    Friend WithEvents LimitCheckBox As CheckBox
    Friend WithEvents LimitLabel As Label
    Friend WithEvents UptimeAmountComboBox As ComboBox
    Friend WithEvents UptimeUnitComboBox As ComboBox
    Friend WithEvents UptimeScaleComboBox As ComboBox
    Friend WithEvents UptimeCheckBox As CheckBox
    Friend WithEvents UptimeLabel As Label
    Friend WithEvents UptimeUnitLabel As Label
    Friend WithEvents SubmitButton As Button
    Friend WithEvents ProfileComboBox As ComboBox
    Friend WithEvents ProfileLabel As Label
    Friend WithEvents PasswordTextBox As TextBox
    Friend WithEvents PasswordLabel As Label
    Friend WithEvents UserTextBox As TextBox
    Friend WithEvents UserLabel As Label
    Friend WithEvents DragControl As Bunifu.Framework.UI.BunifuDragControl
End Class
