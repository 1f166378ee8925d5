<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechargeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RechargeForm))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.SecondOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.FirstOptionCheckBox = New System.Windows.Forms.CheckBox()
        Me.SubmitButton = New System.Windows.Forms.Button()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DragControl = New Bunifu.Framework.UI.BunifuDragControl(Me.components)
        Me.RechargeTextBox = New System.Windows.Forms.TextBox()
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
        Me.HeaderPanel.Size = New System.Drawing.Size(476, 29)
        Me.HeaderPanel.TabIndex = 1
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.White
        Me.TitleLabel.Location = New System.Drawing.Point(11, 7)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(113, 15)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "ADD NEW PROFILE"
        '
        'CloseButton
        '
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(448, 0)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(26, 22)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'SecondOptionCheckBox
        '
        Me.SecondOptionCheckBox.AutoSize = True
        Me.SecondOptionCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondOptionCheckBox.Location = New System.Drawing.Point(26, 50)
        Me.SecondOptionCheckBox.Name = "SecondOptionCheckBox"
        Me.SecondOptionCheckBox.Size = New System.Drawing.Size(68, 19)
        Me.SecondOptionCheckBox.TabIndex = 8
        Me.SecondOptionCheckBox.Text = "DELETE"
        Me.SecondOptionCheckBox.UseVisualStyleBackColor = True
        '
        'FirstOptionCheckBox
        '
        Me.FirstOptionCheckBox.AutoSize = True
        Me.FirstOptionCheckBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstOptionCheckBox.Location = New System.Drawing.Point(121, 50)
        Me.FirstOptionCheckBox.Name = "FirstOptionCheckBox"
        Me.FirstOptionCheckBox.Size = New System.Drawing.Size(154, 19)
        Me.FirstOptionCheckBox.TabIndex = 9
        Me.FirstOptionCheckBox.Text = "SET BANDWIDTH LIMIT"
        Me.FirstOptionCheckBox.UseVisualStyleBackColor = True
        '
        'SubmitButton
        '
        Me.SubmitButton.BackColor = System.Drawing.Color.Blue
        Me.SubmitButton.FlatAppearance.BorderSize = 0
        Me.SubmitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SubmitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubmitButton.ForeColor = System.Drawing.Color.White
        Me.SubmitButton.Location = New System.Drawing.Point(381, 39)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(69, 30)
        Me.SubmitButton.TabIndex = 10
        Me.SubmitButton.Text = "Submit"
        Me.SubmitButton.UseVisualStyleBackColor = False
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(23, 91)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(49, 15)
        Me.StatusLabel.TabIndex = 11
        Me.StatusLabel.Text = "Format:"
        '
        'DragControl
        '
        Me.DragControl.Fixed = True
        Me.DragControl.Horizontal = True
        Me.DragControl.TargetControl = Me.HeaderPanel
        Me.DragControl.Vertical = True
        '
        'RechargeTextBox
        '
        Me.RechargeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RechargeTextBox.Location = New System.Drawing.Point(26, 109)
        Me.RechargeTextBox.Multiline = True
        Me.RechargeTextBox.Name = "RechargeTextBox"
        Me.RechargeTextBox.Size = New System.Drawing.Size(424, 92)
        Me.RechargeTextBox.TabIndex = 12
        '
        'RechargeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 214)
        Me.Controls.Add(Me.RechargeTextBox)
        Me.Controls.Add(Me.SecondOptionCheckBox)
        Me.Controls.Add(Me.FirstOptionCheckBox)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RechargeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RechargeForm"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents SecondOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FirstOptionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SubmitButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DragControl As Bunifu.Framework.UI.BunifuDragControl
    Friend WithEvents RechargeTextBox As System.Windows.Forms.TextBox
End Class
