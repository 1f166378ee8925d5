<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueueForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueueForm))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SubtitleLabel = New System.Windows.Forms.Label()
        Me.NameTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.LocalAddressTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.LocalAddressLabel = New System.Windows.Forms.Label()
        Me.RemoteAddressLabel = New System.Windows.Forms.Label()
        Me.RemoteAddressComboBox = New System.Windows.Forms.ComboBox()
        Me.ParentQueueComboBox = New System.Windows.Forms.ComboBox()
        Me.DownComboBox = New System.Windows.Forms.ComboBox()
        Me.RateDownTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.UpComboBox = New System.Windows.Forms.ComboBox()
        Me.RateUpTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.ParentCheckBox = New System.Windows.Forms.CheckBox()
        Me.CreateButton = New System.Windows.Forms.Button()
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
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(714, 41)
        Me.HeaderPanel.TabIndex = 22
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(10, 8)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(101, 26)
        Me.TitleLabel.TabIndex = 5
        Me.TitleLabel.Text = "Setting"
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CloseButton.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(674, 0)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(40, 40)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.AutoSize = True
        Me.SubtitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubtitleLabel.Location = New System.Drawing.Point(26, 51)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(116, 20)
        Me.SubtitleLabel.TabIndex = 23
        Me.SubtitleLabel.Text = "Profile Name"
        '
        'NameTextBox
        '
        Me.NameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.NameTextBox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.NameTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.NameTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.NameTextBox.HintText = ""
        Me.NameTextBox.isPassword = False
        Me.NameTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.NameTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.NameTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.NameTextBox.LineThickness = 3
        Me.NameTextBox.Location = New System.Drawing.Point(437, 40)
        Me.NameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.NameTextBox.Name = "NameTextBox"
        Me.NameTextBox.Size = New System.Drawing.Size(237, 47)
        Me.NameTextBox.TabIndex = 0
        Me.NameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'LocalAddressTextBox
        '
        Me.LocalAddressTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LocalAddressTextBox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LocalAddressTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.LocalAddressTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.LocalAddressTextBox.HintText = ""
        Me.LocalAddressTextBox.isPassword = False
        Me.LocalAddressTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.LocalAddressTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.LocalAddressTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.LocalAddressTextBox.LineThickness = 3
        Me.LocalAddressTextBox.Location = New System.Drawing.Point(435, 93)
        Me.LocalAddressTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.LocalAddressTextBox.Name = "LocalAddressTextBox"
        Me.LocalAddressTextBox.Size = New System.Drawing.Size(237, 47)
        Me.LocalAddressTextBox.TabIndex = 1
        Me.LocalAddressTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'LocalAddressLabel
        '
        Me.LocalAddressLabel.AutoSize = True
        Me.LocalAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocalAddressLabel.Location = New System.Drawing.Point(26, 104)
        Me.LocalAddressLabel.Name = "LocalAddressLabel"
        Me.LocalAddressLabel.Size = New System.Drawing.Size(123, 20)
        Me.LocalAddressLabel.TabIndex = 25
        Me.LocalAddressLabel.Text = "Local Address"
        '
        'RemoteAddressLabel
        '
        Me.RemoteAddressLabel.AutoSize = True
        Me.RemoteAddressLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoteAddressLabel.Location = New System.Drawing.Point(26, 167)
        Me.RemoteAddressLabel.Name = "RemoteAddressLabel"
        Me.RemoteAddressLabel.Size = New System.Drawing.Size(144, 20)
        Me.RemoteAddressLabel.TabIndex = 26
        Me.RemoteAddressLabel.Text = "Remote Address"
        '
        'RemoteAddressComboBox
        '
        Me.RemoteAddressComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoteAddressComboBox.FormattingEnabled = True
        Me.RemoteAddressComboBox.Location = New System.Drawing.Point(430, 159)
        Me.RemoteAddressComboBox.Name = "RemoteAddressComboBox"
        Me.RemoteAddressComboBox.Size = New System.Drawing.Size(242, 28)
        Me.RemoteAddressComboBox.TabIndex = 2
        '
        'ParentQueueComboBox
        '
        Me.ParentQueueComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParentQueueComboBox.FormattingEnabled = True
        Me.ParentQueueComboBox.Location = New System.Drawing.Point(430, 255)
        Me.ParentQueueComboBox.Name = "ParentQueueComboBox"
        Me.ParentQueueComboBox.Size = New System.Drawing.Size(242, 28)
        Me.ParentQueueComboBox.TabIndex = 4
        '
        'DownComboBox
        '
        Me.DownComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownComboBox.FormattingEnabled = True
        Me.DownComboBox.Location = New System.Drawing.Point(521, 380)
        Me.DownComboBox.Name = "DownComboBox"
        Me.DownComboBox.Size = New System.Drawing.Size(151, 28)
        Me.DownComboBox.TabIndex = 6
        '
        'RateDownTextBox
        '
        Me.RateDownTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RateDownTextBox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.RateDownTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.RateDownTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.RateDownTextBox.HintText = ""
        Me.RateDownTextBox.isPassword = False
        Me.RateDownTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.RateDownTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.RateDownTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.RateDownTextBox.LineThickness = 3
        Me.RateDownTextBox.Location = New System.Drawing.Point(437, 359)
        Me.RateDownTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RateDownTextBox.Name = "RateDownTextBox"
        Me.RateDownTextBox.Size = New System.Drawing.Size(78, 47)
        Me.RateDownTextBox.TabIndex = 5
        Me.RateDownTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'UpComboBox
        '
        Me.UpComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpComboBox.FormattingEnabled = True
        Me.UpComboBox.Location = New System.Drawing.Point(521, 329)
        Me.UpComboBox.Name = "UpComboBox"
        Me.UpComboBox.Size = New System.Drawing.Size(151, 28)
        Me.UpComboBox.TabIndex = 5
        '
        'RateUpTextBox
        '
        Me.RateUpTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RateUpTextBox.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.RateUpTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.RateUpTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.RateUpTextBox.HintText = ""
        Me.RateUpTextBox.isPassword = False
        Me.RateUpTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.RateUpTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.RateUpTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.RateUpTextBox.LineThickness = 3
        Me.RateUpTextBox.Location = New System.Drawing.Point(437, 308)
        Me.RateUpTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RateUpTextBox.Name = "RateUpTextBox"
        Me.RateUpTextBox.Size = New System.Drawing.Size(78, 47)
        Me.RateUpTextBox.TabIndex = 4
        Me.RateUpTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'RateLabel
        '
        Me.RateLabel.AutoSize = True
        Me.RateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RateLabel.Location = New System.Drawing.Point(26, 315)
        Me.RateLabel.Name = "RateLabel"
        Me.RateLabel.Size = New System.Drawing.Size(108, 20)
        Me.RateLabel.TabIndex = 35
        Me.RateLabel.Text = "Rate Limit"
        '
        'ParentCheckBox
        '
        Me.ParentCheckBox.AutoSize = True
        Me.ParentCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ParentCheckBox.Location = New System.Drawing.Point(430, 206)
        Me.ParentCheckBox.Name = "ParentCheckBox"
        Me.ParentCheckBox.Size = New System.Drawing.Size(126, 24)
        Me.ParentCheckBox.TabIndex = 3
        Me.ParentCheckBox.Text = "Enable Parent"
        Me.ParentCheckBox.UseVisualStyleBackColor = True
        '
        'CreateButton
        '
        Me.CreateButton.BackColor = System.Drawing.Color.Blue
        Me.CreateButton.FlatAppearance.BorderSize = 0
        Me.CreateButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CreateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreateButton.ForeColor = System.Drawing.Color.White
        Me.CreateButton.Location = New System.Drawing.Point(503, 433)
        Me.CreateButton.Name = "CreateButton"
        Me.CreateButton.Size = New System.Drawing.Size(169, 40)
        Me.CreateButton.TabIndex = 7
        Me.CreateButton.Text = "Create Profile"
        Me.CreateButton.UseVisualStyleBackColor = False
        '
        'DragControl
        '
        Me.DragControl.Fixed = True
        Me.DragControl.Horizontal = True
        Me.DragControl.TargetControl = Me.HeaderPanel
        Me.DragControl.Vertical = True
        '
        'QueueForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 484)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.ParentCheckBox)
        Me.Controls.Add(Me.DownComboBox)
        Me.Controls.Add(Me.UpComboBox)
        Me.Controls.Add(Me.RateUpTextBox)
        Me.Controls.Add(Me.ParentQueueComboBox)
        Me.Controls.Add(Me.RemoteAddressComboBox)
        Me.Controls.Add(Me.RateDownTextBox)
        Me.Controls.Add(Me.RateLabel)
        Me.Controls.Add(Me.RemoteAddressLabel)
        Me.Controls.Add(Me.LocalAddressLabel)
        Me.Controls.Add(Me.LocalAddressTextBox)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "QueueForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QueueForm"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents CloseButton As Button
    Friend WithEvents SubtitleLabel As Label
    Friend WithEvents NameTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents LocalAddressTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents LocalAddressLabel As Label
    Friend WithEvents RemoteAddressLabel As Label
    Friend WithEvents RemoteAddressComboBox As ComboBox
    Friend WithEvents ParentQueueComboBox As ComboBox
    Friend WithEvents DownComboBox As ComboBox
    Friend WithEvents RateDownTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents UpComboBox As ComboBox
    Friend WithEvents RateUpTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents RateLabel As Label
    Friend WithEvents ParentCheckBox As CheckBox
    Friend WithEvents CreateButton As Button
    Friend WithEvents DragControl As Bunifu.Framework.UI.BunifuDragControl
End Class
