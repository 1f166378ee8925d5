<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserManagerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserManagerForm))
        Me.TitlePanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.ParentLabel = New System.Windows.Forms.Label()
        Me.ParentComboBox = New System.Windows.Forms.ComboBox()
        Me.CreateButton = New System.Windows.Forms.Button()
        Me.ValueComboBox = New System.Windows.Forms.ComboBox()
        Me.DownloadComboBox = New System.Windows.Forms.ComboBox()
        Me.RateDownTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.UploadComboBox = New System.Windows.Forms.ComboBox()
        Me.AutoDeleteCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProfileNameTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.ValidityTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.RateUpTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.SharedTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.RateLabel = New System.Windows.Forms.Label()
        Me.SharedLabel = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.ValidityLabel = New System.Windows.Forms.Label()
        Me.DragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.PriceTextBox = New Bunifu.Framework.UI.BunifuMaterialTextbox()
        Me.ProfileLabel = New System.Windows.Forms.Label()
        Me.TitlePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TitlePanel
        '
        Me.TitlePanel.BackColor = System.Drawing.Color.Blue
        Me.TitlePanel.Controls.Add(Me.TitleLabel)
        Me.TitlePanel.Controls.Add(Me.CloseButton)
        Me.TitlePanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitlePanel.Location = New System.Drawing.Point(2, 3)
        Me.TitlePanel.Name = "Panel1"
        Me.TitlePanel.Size = New System.Drawing.Size(423, 32)
        Me.TitlePanel.TabIndex = 2
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(3, -1)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(185, 32)
        Me.TitleLabel.TabIndex = 3
        Me.TitleLabel.Text = "Add New Profile"
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(401, -1)
        Me.CloseButton.Name = "Button3"
        Me.CloseButton.Size = New System.Drawing.Size(21, 32)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ParentLabel
        '
        Me.ParentLabel.AutoSize = True
        Me.ParentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ParentLabel.Location = New System.Drawing.Point(40, 75)
        Me.ParentLabel.Name = "Label94"
        Me.ParentLabel.Size = New System.Drawing.Size(114, 19)
        Me.ParentLabel.TabIndex = 3
        Me.ParentLabel.Text = "Bandwith(Kb/s)"
        '
        'ParentComboBox
        '
        Me.ParentComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ParentComboBox.FormattingEnabled = True
        Me.ParentComboBox.Location = New System.Drawing.Point(249, 212)
        Me.ParentComboBox.Name = "CBparentq"
        Me.ParentComboBox.Size = New System.Drawing.Size(144, 27)
        Me.ParentComboBox.TabIndex = 109
        '
        'CreateButton
        '
        Me.CreateButton.BackColor = System.Drawing.Color.Blue
        Me.CreateButton.FlatAppearance.BorderSize = 0
        Me.CreateButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CreateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CreateButton.ForeColor = System.Drawing.Color.White
        Me.CreateButton.Location = New System.Drawing.Point(76, 294)
        Me.CreateButton.Name = "BTcreate"
        Me.CreateButton.Size = New System.Drawing.Size(305, 47)
        Me.CreateButton.TabIndex = 108
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = False
        '
        'ValueComboBox
        '
        Me.ValueComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ValueComboBox.FormattingEnabled = True
        Me.ValueComboBox.Location = New System.Drawing.Point(248, 172)
        Me.ValueComboBox.Name = "CBval"
        Me.ValueComboBox.Size = New System.Drawing.Size(145, 27)
        Me.ValueComboBox.TabIndex = 89
        '
        'DownloadComboBox
        '
        Me.DownloadComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DownloadComboBox.FormattingEnabled = True
        Me.DownloadComboBox.Location = New System.Drawing.Point(107, 212)
        Me.DownloadComboBox.Name = "CBdown"
        Me.DownloadComboBox.Size = New System.Drawing.Size(136, 27)
        Me.DownloadComboBox.TabIndex = 87
        '
        'RateDownTextBox
        '
        Me.RateDownTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RateDownTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.RateDownTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RateDownTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.RateDownTextBox.HintText = ""
        Me.RateDownTextBox.isPassword = False
        Me.RateDownTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.RateDownTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.RateDownTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.RateDownTextBox.LineThickness = 3
        Me.RateDownTextBox.Location = New System.Drawing.Point(106, 111)
        Me.RateDownTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RateDownTextBox.Name = "TBratedown"
        Me.RateDownTextBox.Size = New System.Drawing.Size(135, 45)
        Me.RateDownTextBox.TabIndex = 85
        Me.RateDownTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UploadComboBox
        '
        Me.UploadComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.UploadComboBox.FormattingEnabled = True
        Me.UploadComboBox.Location = New System.Drawing.Point(249, 111)
        Me.UploadComboBox.Name = "CBup"
        Me.UploadComboBox.Size = New System.Drawing.Size(145, 27)
        Me.UploadComboBox.TabIndex = 83
        '
        'AutoDeleteCheckBox
        '
        Me.AutoDeleteCheckBox.AutoSize = True
        Me.AutoDeleteCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.AutoDeleteCheckBox.Location = New System.Drawing.Point(39, 259)
        Me.AutoDeleteCheckBox.Name = "CBautodel"
        Me.AutoDeleteCheckBox.Size = New System.Drawing.Size(146, 23)
        Me.AutoDeleteCheckBox.TabIndex = 77
        Me.AutoDeleteCheckBox.Text = "Auto Delete User"
        Me.AutoDeleteCheckBox.UseVisualStyleBackColor = True
        '
        'ProfileNameTextBox
        '
        Me.ProfileNameTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProfileNameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ProfileNameTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProfileNameTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.ProfileNameTextBox.HintText = ""
        Me.ProfileNameTextBox.isPassword = False
        Me.ProfileNameTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.ProfileNameTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.ProfileNameTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.ProfileNameTextBox.LineThickness = 3
        Me.ProfileNameTextBox.Location = New System.Drawing.Point(248, 54)
        Me.ProfileNameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ProfileNameTextBox.Name = "TBprofname"
        Me.ProfileNameTextBox.Size = New System.Drawing.Size(145, 45)
        Me.ProfileNameTextBox.TabIndex = 75
        Me.ProfileNameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ValidityTextBox
        '
        Me.ValidityTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ValidityTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ValidityTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValidityTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.ValidityTextBox.HintText = ""
        Me.ValidityTextBox.isPassword = False
        Me.ValidityTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.ValidityTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.ValidityTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.ValidityTextBox.LineThickness = 3
        Me.ValidityTextBox.Location = New System.Drawing.Point(107, 171)
        Me.ValidityTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.ValidityTextBox.Name = "TBvalidity"
        Me.ValidityTextBox.Size = New System.Drawing.Size(136, 45)
        Me.ValidityTextBox.TabIndex = 71
        Me.ValidityTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RateUpTextBox
        '
        Me.RateUpTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RateUpTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.RateUpTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RateUpTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.RateUpTextBox.HintText = ""
        Me.RateUpTextBox.isPassword = False
        Me.RateUpTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.RateUpTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.RateUpTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.RateUpTextBox.LineThickness = 3
        Me.RateUpTextBox.Location = New System.Drawing.Point(248, 111)
        Me.RateUpTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.RateUpTextBox.Name = "TBrateup"
        Me.RateUpTextBox.Size = New System.Drawing.Size(146, 45)
        Me.RateUpTextBox.TabIndex = 69
        Me.RateUpTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SharedTextBox
        '
        Me.SharedTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SharedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.SharedTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SharedTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.SharedTextBox.HintText = ""
        Me.SharedTextBox.isPassword = False
        Me.SharedTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.SharedTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.SharedTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.SharedTextBox.LineThickness = 3
        Me.SharedTextBox.Location = New System.Drawing.Point(106, 54)
        Me.SharedTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.SharedTextBox.Name = "TBshared"
        Me.SharedTextBox.Size = New System.Drawing.Size(137, 44)
        Me.SharedTextBox.TabIndex = 67
        Me.SharedTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RateLabel
        '
        Me.RateLabel.AutoSize = True
        Me.RateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RateLabel.Location = New System.Drawing.Point(295, 76)
        Me.RateLabel.Name = "Label9"
        Me.RateLabel.Size = New System.Drawing.Size(97, 19)
        Me.RateLabel.TabIndex = 5
        Me.RateLabel.Text = "Bandwith(Kb)"
        '
        'SharedLabel
        '
        Me.SharedLabel.AutoSize = True
        Me.SharedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.SharedLabel.Location = New System.Drawing.Point(40, 196)
        Me.SharedLabel.Name = "Label25"
        Me.SharedLabel.Size = New System.Drawing.Size(132, 19)
        Me.SharedLabel.TabIndex = 2
        Me.SharedLabel.Text = "validity(days/hour)"
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSize = True
        Me.PriceLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.PriceLabel.Location = New System.Drawing.Point(285, 196)
        Me.PriceLabel.Name = "Label24"
        Me.PriceLabel.Size = New System.Drawing.Size(107, 19)
        Me.PriceLabel.TabIndex = 1
        Me.PriceLabel.Text = "Parent Queue"
        '
        'ValidityLabel
        '
        Me.ValidityLabel.AutoSize = True
        Me.ValidityLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ValidityLabel.Location = New System.Drawing.Point(3, 41)
        Me.ValidityLabel.Name = "Label10"
        Me.ValidityLabel.Size = New System.Drawing.Size(146, 19)
        Me.ValidityLabel.TabIndex = 0
        Me.ValidityLabel.Text = "share loginsperUser"
        '
        'DragControl
        '
        Me.DragControl.Fixed = True
        Me.DragControl.Horizontal = True
        Me.DragControl.TargetControl = Me.TitlePanel
        Me.DragControl.Vertical = True
        '
        'PriceTextBox
        '
        Me.PriceTextBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PriceTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.PriceTextBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceTextBox.HintForeColor = System.Drawing.Color.Empty
        Me.PriceTextBox.HintText = ""
        Me.PriceTextBox.isPassword = False
        Me.PriceTextBox.LineFocusedColor = System.Drawing.Color.Blue
        Me.PriceTextBox.LineIdleColor = System.Drawing.Color.Gray
        Me.PriceTextBox.LineMouseHoverColor = System.Drawing.Color.Blue
        Me.PriceTextBox.LineThickness = 3
        Me.PriceTextBox.Location = New System.Drawing.Point(40, 376)
        Me.PriceTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PriceTextBox.Name = "CBprice"
        Me.PriceTextBox.Size = New System.Drawing.Size(340, 45)
        Me.PriceTextBox.TabIndex = 111
        Me.PriceTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ProfileLabel
        '
        Me.ProfileLabel.AutoSize = True
        Me.ProfileLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ProfileLabel.Location = New System.Drawing.Point(170, 350)
        Me.ProfileLabel.Name = "Label2"
        Me.ProfileLabel.Size = New System.Drawing.Size(55, 19)
        Me.ProfileLabel.TabIndex = 110
        Me.ProfileLabel.Text = "Profile"
        '
        'UserManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 434)
        Me.Controls.Add(Me.PriceTextBox)
        Me.Controls.Add(Me.ProfileLabel)
        Me.Controls.Add(Me.ParentLabel)
        Me.Controls.Add(Me.ParentComboBox)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.ValueComboBox)
        Me.Controls.Add(Me.DownloadComboBox)
        Me.Controls.Add(Me.RateDownTextBox)
        Me.Controls.Add(Me.UploadComboBox)
        Me.Controls.Add(Me.AutoDeleteCheckBox)
        Me.Controls.Add(Me.ProfileNameTextBox)
        Me.Controls.Add(Me.ValidityTextBox)
        Me.Controls.Add(Me.RateUpTextBox)
        Me.Controls.Add(Me.SharedTextBox)
        Me.Controls.Add(Me.RateLabel)
        Me.Controls.Add(Me.SharedLabel)
        Me.Controls.Add(Me.PriceLabel)
        Me.Controls.Add(Me.ValidityLabel)
        Me.Controls.Add(Me.TitlePanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Profile2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MIKROTIK VOUCHER GENERATOR"
        Me.TitlePanel.ResumeLayout(False)
        Me.TitlePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitlePanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ParentLabel As System.Windows.Forms.Label
    Friend WithEvents ParentComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CreateButton As System.Windows.Forms.Button
    Friend WithEvents ValueComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DownloadComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RateDownTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents UploadComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AutoDeleteCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProfileNameTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents ValidityTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents RateUpTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents SharedTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents RateLabel As System.Windows.Forms.Label
    Friend WithEvents SharedLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents ValidityLabel As System.Windows.Forms.Label
    Friend WithEvents DragControl As Bunifu.Framework.UI.BunifuDragControl
    Friend WithEvents PriceTextBox As Bunifu.Framework.UI.BunifuMaterialTextbox
    Friend WithEvents ProfileLabel As System.Windows.Forms.Label
End Class
