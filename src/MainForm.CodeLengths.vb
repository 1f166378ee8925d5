Imports tik4net
Imports tik4net.Objects
Imports System.Text
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
    ''' moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ItemsListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader01 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader02 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader03 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents Label03 As System.Windows.Forms.Label
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Label05 As System.Windows.Forms.Label
    Friend WithEvents Label06 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update these controls
    ''' directly but freezes the window while it runs.
    ''' </summary>
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents Label07 As System.Windows.Forms.Label
    Friend WithEvents Label08 As System.Windows.Forms.Label
    Friend WithEvents Label09 As System.Windows.Forms.Label
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents TextBox01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox01 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox02 As System.Windows.Forms.ComboBox
    Friend WithEvents LimitBox As System.Windows.Forms.TextBox
    Friend WithEvents EnablePppSecretMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisablePppSecretMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader04 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader05 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader06 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader07 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader08 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader09 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RemoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ProjectLink As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents OldRowBox As System.Windows.Forms.TextBox
    Friend WithEvents OldHeadBox As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox03 As System.Windows.Forms.ComboBox
    Friend WithEvents SourceBox As System.Windows.Forms.TextBox
    Friend WithEvents ProgressRing As Bunifu.Framework.UI.BunifuCircleProgressbar
    ''' <summary>
    ''' Fills ModeComboBox with seven entries, appended in call order, so each entry's index is
    ''' fixed by the position of its line here. Nothing clears the list first, so a second call adds
    ''' all seven again.
    ''' </summary>
    Private Sub AddCodeLengths()
        ' Entry text comes from StringConstants.GetString, so the displayed wording can change
        ' without moving any index, while reordering these lines changes which index each entry
        ' gets.
        ModeComboBox.Items.Add(StringConstants.GetString(10484))
        ModeComboBox.Items.Add(StringConstants.GetString(10487))
        ModeComboBox.Items.Add(StringConstants.GetString(10490))
        ModeComboBox.Items.Add(StringConstants.GetString(10493))
        ModeComboBox.Items.Add(StringConstants.GetString(10496))
        ModeComboBox.Items.Add(StringConstants.GetString(10499))
        ModeComboBox.Items.Add(StringConstants.GetString(10502))
    End Sub
End Class
