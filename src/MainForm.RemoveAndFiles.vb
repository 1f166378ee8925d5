' Removes selected hotspot user profiles, PPP secrets and PPP profiles on the router through the
' shared tik4net connection. It also fills lists and combo boxes from router queries and from the
' folders and files under the application's startup folder, and turns dependent controls on and
' off from two checkboxes. Each router or disk action runs inside a Try that reports any exception
' in a message box. LoadDirectories and LoadFiles build their paths from the same base suffix, so
' LoadFiles lists the subfolder whose name is in DirectoryComboBox's text.
Imports System.IO
Imports tik4net
Imports tik4net.Objects
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Declaration"
#End Region
#Region "Delete Profile"
    ''' <summary>
    ''' Sends one remove command per selected row of ActiveListView, then rebuilds that view from
    ''' the router.
    ''' </summary>
    Private Sub RemoveSelectedHotspotProfiles()
        Try
            For Each item As ListViewItem In ActiveListView.SelectedItems
                ' Parameters alternate name then value, so this sends .id = the id text from
                ' column 4 of the row, where LoadHotspotProfiles puts the Id.
                _tikConnection.CreateCommandAndParameters("/ip/hotspot/user/profile/remove",
                                                          New String() {".id", item.SubItems(4).Text}).ExecuteNonQuery()
            Next
        Catch ex As Exception
            ' An exception stops the loop, so rows after the failing one are not removed.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' These calls sit outside the Try, so the view is cleared and reloaded even after a failed
        ' removal, showing what is actually left on the router.
        ActiveListView.Items.Clear()
        LoadHotspotProfiles()
    End Sub
#End Region

    ''' <summary>
    ''' Removes each selected PPP secret by the id text in column 6 of DetailsListView, then
    ''' refreshes the list the same way as the profile removal above.
    ''' </summary>
    Private Sub RemoveSelectedPppSecrets()
        Try
            For Each item As ListViewItem In DetailsListView.SelectedItems
                _tikConnection.CreateCommandAndParameters("/ppp/secret/remove",
                                                          New String() {".id", item.SubItems(6).Text}).ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        DetailsListView.Items.Clear()
        RefreshPppSecretList()
    End Sub

    ''' <summary>
    ''' Unlike the other removals, this one sends the "numbers" parameter with the text of the row's
    ''' first column, not ".id".
    ''' </summary>
    Private Sub RemoveSelectedPppProfiles()
        Try
            For Each item As ListViewItem In ItemsListView.SelectedItems
                _tikConnection.CreateCommandAndParameters("/ppp/profile/remove",
                New String() {"numbers", item.SubItems(0).Text}).ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ItemsListView.Items.Clear()
        LoadPppProfiles()
    End Sub
#Region "User Profile"
#Region "Show"
    ''' <summary>
    ''' Lists every hotspot user profile in FileListView except the one whose id is the skipped
    ''' literal below.
    ''' </summary>
    Private Sub LoadProfileList()
        Try
            Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters("/ip/hotspot/user/profile/print",
                                                                              New String() {})
            Dim result As IEnumerable(Of ITikReSentence) = cmd.ExecuteList()
            FileListView.Items.Clear()
            For Each re As ITikReSentence In result
                ' The empty If branch skips the row; "= True" adds nothing to the string
                ' comparison.
                If re.GetResponseField(".id") = "*FFFFFFFE" = True Then
                Else
                    ' The id is used as both the item key and its text, and is also added as the
                    ' first subitem, so columns 0 and 1 both show the id and column 2 shows the
                    ' name.
                    Dim itm As ListViewItem = FileListView.Items.Add(re.GetResponseField(".id"),
                                                                     re.GetResponseField(".id"))
                    itm.SubItems.Add(re.GetResponseField(".id"))
                    itm.SubItems.Add(re.GetResponseField("name"))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Fills FilterComboBox with one field from each returned sentence, except sentences whose
    ''' checked field equals the excluded constant.
    ''' </summary>
    Private Sub LoadSourceItems()
        Try
            Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(StringConstants.GetString(13993),
                                                                              New String() {})
            Dim result As IEnumerable(Of ITikReSentence) = cmd.ExecuteList()
            FilterComboBox.Items.Clear()
            For Each re As ITikReSentence In result
                If re.GetResponseField(StringConstants.GetString(12239)) = StringConstants.GetString(13473) Then
                Else
                    FilterComboBox.Items.Add(re.GetResponseField(StringConstants.GetString(14044)))
                End If
            Next
            ' Selects the first entry only when at least one was added; otherwise, after Clear,
            ' nothing is selected.
            If FilterComboBox.Items.Count >= 1 Then
                FilterComboBox.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LoadDirectories()
        Try
            ' The startup path plus this suffix is the same base that LoadFiles uses.
            Dim folderPath As String = Application.StartupPath & StringConstants.GetString(11454)
            Dim folder As New DirectoryInfo(folderPath)
            DirectoryComboBox.Items.Clear()
            ' Four folder names are excluded through the empty branches, and every other subfolder
            ' is added as a DirectoryInfo object.
            For Each subFolder As DirectoryInfo In folder.GetDirectories()
                If subFolder.Name = StringConstants.GetString(7218) Then
                ElseIf subFolder.Name = StringConstants.GetString(14061) Then
                ElseIf subFolder.Name = StringConstants.GetString(779) Then
                ElseIf subFolder.Name = StringConstants.GetString(14076) Then
                Else
                    DirectoryComboBox.Items.Add(subFolder)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LoadFiles()
        Try
            FilesListView.Items.Clear()
            ' The path is built from the combo's text, so it must name a subfolder under the base
            ' path; a missing folder raises an exception that the Catch reports.
            For Each filePath As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & StringConstants.GetString(11454) & DirectoryComboBox.Text)
                Dim fileName As String = My.Computer.FileSystem.GetName(filePath)
                ' The Long length is widened into a ULong before it is passed to FormatBytes.
                Dim fileSize As ULong = My.Computer.FileSystem.GetFileInfo(filePath).Length
                Dim itm As ListViewItem = FilesListView.Items.Add(fileName)
                itm.SubItems.Add(FormatBytes(fileSize))
                ' The count label is updated inside the loop, so an empty folder leaves the
                ' label's previous text in place.
                FileCountLabel.Text = CStr(FilesListView.Items.Count) & StringConstants.GetString(14091)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ApplyRuleChanges()
        Try
            For Each item As ListViewItem In HotspotUserListView.SelectedItems
                ' The parameter list pairs ".id" with column 1 of the row, followed by two more
                ' name/value pairs, the last of which has an empty value.
                Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(StringConstants.GetString(13377),
                    New String() {".id", item.SubItems(1).Text, StringConstants.GetString(12311), StringConstants.GetString(11591), StringConstants.GetString(12224), ""})
                cmd.ExecuteNonQuery()
                MessageBox.Show(StringConstants.GetString(14106))
                HotspotUserListView.Items.Clear()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ApplyRuleChangesPaired()
        Try
            For Each item As ListViewItem In HotspotUserListView.SelectedItems
                ' Both commands target the same id from column 1; the first runs before the
                ' second, which then sets one field to an empty string.
                Dim firstCmd As ITikCommand = _tikConnection.CreateCommandAndParameters(StringConstants.GetString(14143),
                    New String() {".id", item.SubItems(1).Text})
                Dim secondCmd As ITikCommand = _tikConnection.CreateCommandAndParameters(StringConstants.GetString(13377),
                    New String() {".id", item.SubItems(1).Text, StringConstants.GetString(12224), ""})
                firstCmd.ExecuteNonQuery()
                secondCmd.ExecuteNonQuery()
                MessageBox.Show(StringConstants.GetString(14106))
                HotspotUserListView.Items.Clear()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box enables four controls, EnableCheckBox among them; unchecking it disables
    ''' them without changing their values.
    ''' </summary>
    Private Sub AdvancedCheckChanged(sender As Object, e As EventArgs) Handles EnableAdvancedCheckBox.CheckedChanged
        If EnableAdvancedCheckBox.Checked Then
            BaseCombo.Enabled = True
            FilterFieldComboBox.Enabled = True
            EncodingComboBox.Enabled = True
            EnableCheckBox.Enabled = True
        Else
            BaseCombo.Enabled = False
            FilterFieldComboBox.Enabled = False
            EncodingComboBox.Enabled = False
            EnableCheckBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This box and EnableAdvancedCheckBox each enable or disable the other. Unchecking this one
    ''' also clears OutputBox.
    ''' </summary>
    Private Sub FilterCheckChanged(sender As Object, e As EventArgs) Handles EnableCheckBox.CheckedChanged
        If EnableCheckBox.Checked Then
            AddressTextBox.Enabled = True
            LanguageComboBox.Enabled = True
            EnableAdvancedCheckBox.Enabled = True
        Else
            AddressTextBox.Enabled = False
            LanguageComboBox.Enabled = False
            EnableAdvancedCheckBox.Enabled = False
            OutputBox.Clear()
        End If
    End Sub

End Class
