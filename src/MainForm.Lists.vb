' Shows hotspot and PPP data read from a RouterOS device through the shared tik4net connection
' `_tikConnection` in form list views, and sends commands for the rows the user selects. The Load
' methods read a typed list with LoadList, add one row per object with the id in the last column,
' and write the row count plus resource string 13364 to a label. The action methods build one
' command per selected row, keyed by the row's second column, and run it with ExecuteNonQuery.
' Some then reload the list they changed. Any exception stops the loop and is shown in a critical
' message box.
Imports tik4net
Imports tik4net.Objects
Imports tik4net.Objects.Ip.Hotspot
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The second column of each selected row is sent as the value of parameter 13418, along with
    ''' parameter 13425 set to 13359. The secret list is refreshed after every row, not once at the
    ''' end. If a row fails, the rows after it are not processed.
    ''' </summary>
    Private Sub EnableSelectedPppSecrets()
        Try
            For Each i As ListViewItem In DetailsListView.SelectedItems
                Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13442), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13359))
                cmd.ExecuteNonQuery()
                RefreshPppSecretList()
            Next
        Catch ex As System.Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    ''' <summary>
    ''' This method does not clear HotspotUserListView, so new rows are added after any rows it
    ''' already holds. The removal path below clears the list before calling it.
    ''' </summary>
    Public Sub LoadHotspotUsers()
        Try
            Dim users = _tikConnection.LoadList(Of HotspotUser)()

            For Each user As HotspotUser In users
                ' Users whose comment equals resource string 13295 get no row and are left out of
                ' the count.
                If user.Comment <> ResourceStrings.GetString(13295) Then
                    ' The column order matters. Index 1 is the user name, which the remove and
                    ' command methods read from selected rows.
                    Dim item As ListViewItem = HotspotUserListView.Items.Add(user.Server)
                    item.SubItems.Add(user.Name)
                    item.SubItems.Add(user.Password)
                    item.SubItems.Add(user.Profile)
                    item.SubItems.Add(user.LimitUptime)
                    item.SubItems.Add(user.Uptime)
                    item.SubItems.Add(FormatBytes(user.BytesIn))
                    item.SubItems.Add(FormatBytes(user.BytesOut))
                    item.SubItems.Add(user.Id)
                End If
            Next
            ' DescriptionLabel2 is also written by LoadHotspotActiveUsers, so it shows the count
            ' from whichever list was loaded last. When loading fails, the label keeps its old
            ' text.
            DescriptionLabel2.Text = HotspotUserListView.Items.Count & ResourceStrings.GetString(13364)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    Public Sub LoadHotspotActiveUsers()
        ' The list is cleared before the try block, so a failed load leaves it empty rather than
        ' stale.
        HotspotActiveListView.Items.Clear()
        Try

            Dim aktive = _tikConnection.LoadList(Of HotspotActive)()
            For Each user As HotspotActive In aktive
                ' Index 1 holds the session's user name, which RemoveSelectedActiveSessions reads
                ' from selected rows.
                Dim item As ListViewItem = HotspotActiveListView.Items.Add(user.Server)
                item.SubItems.Add(user.UserName)
                item.SubItems.Add(user.Address)
                item.SubItems.Add(user.MacAddress)
                item.SubItems.Add(user.LoginBy)
                item.SubItems.Add(user.UpTime)
                item.SubItems.Add(user.IdleTime)
                item.SubItems.Add(FormatBytes(user.BytesIn))
                item.SubItems.Add(FormatBytes(user.BytesOut))
                item.SubItems.Add(user.Id)
            Next user
            DescriptionLabel2.Text = HotspotActiveListView.Items.Count & ResourceStrings.GetString(13364)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub


    Private Sub LoadPppActive()
        PppActiveListView.Items.Clear()
        Try

            Dim users = _tikConnection.LoadList(Of Ppp.PppActive)()
            For Each user As Ppp.PppActive In users
                ' Index 1 holds the session name, which RemoveSelectedPppActive uses.
                Dim item As ListViewItem = PppActiveListView.Items.Add(user.Service)
                item.SubItems.Add(user.Name)
                item.SubItems.Add(user.CallerId)
                item.SubItems.Add(user.Address)
                item.SubItems.Add(user.Uptime)
                item.SubItems.Add(user.Id)
            Next


        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
        ' This line runs after the try block, so it also runs after a failure. It then shows
        ' however many rows were added before the error, for example 3 rows when the fourth object
        ' throws.
        DateLabel2.Text = PppActiveListView.Items.Count & ResourceStrings.GetString(13364)
    End Sub
    Public Sub LoadHotspotProfiles()
        Try
            Dim profiles = _tikConnection.LoadList(Of HotspotUserProfile)()
            For Each profile As HotspotUserProfile In profiles
                Dim item As ListViewItem
                ' ActiveListView is not cleared here, so each call adds a full set of profile rows
                ' to any rows already present.
                item = ActiveListView.Items.Add(profile.Name)
                item.SubItems.Add(profile.SharedUsers)
                item.SubItems.Add(profile.RateLimit)
                item.SubItems.Add(profile.OnLogin)
                item.SubItems.Add(profile.Id)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
        ' The count includes every row in ActiveListView, including any rows that were there
        ' before this call.
        HotspotProfileCountLabel.Text = ActiveListView.Items.Count & ResourceStrings.GetString(13364)
    End Sub
    Public Sub LoadPppProfiles()
        ItemsListView.Items.Clear()
        Try

            Dim profiles = _tikConnection.LoadList(Of Ppp.PppProfile)()
            For Each profile As Ppp.PppProfile In profiles
                ' The row is added before the name checks, so every profile appears and is
                ' counted. The profiles named by strings 13473 and 13488 stay name-only rows; all
                ' others get their address, rate and id columns.
                Dim item As ListViewItem = ItemsListView.Items.Add(profile.Name)
                If profile.Name = ResourceStrings.GetString(13473) Then Continue For
                If profile.Name = ResourceStrings.GetString(13488) Then Continue For
                item.SubItems.Add(profile.LocalAddress)
                item.SubItems.Add(profile.RemoteAddress)
                item.SubItems.Add(profile.RateLimit)
                item.SubItems.Add(profile.Id)
            Next


        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
        PppProfileCountLabel.Text = ItemsListView.Items.Count & ResourceStrings.GetString(13364)
    End Sub
    ''' <summary>
    ''' Each selected session is sent to command 13525, keyed by user name. The list is not reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub RemoveSelectedActiveSessions()
        Try
            For Each i As ListViewItem In HotspotActiveListView.SelectedItems
                Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13525), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As System.Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    Private Sub RemoveSelectedPppActive()
        Try
            For Each i As ListViewItem In PppActiveListView.SelectedItems
                ' This works like the hotspot session removal above, but with command 13576 and
                ' the PPP active list. It also does not reload the list.
                Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13576), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As System.Exception
            MsgBox(ex.Message, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' The confirmation is asked once for each selected row. On Yes the command runs and the list
    ''' is cleared, then refilled by one of two routes depending on CheckBoxTwo. On No the command
    ''' object is built but never executed.
    ''' </summary>
    Private Sub RemoveSelectedHotspotUsers()
        Try
            For Each i As ListViewItem In HotspotUserListView.SelectedItems
                If CheckBoxTwo.Checked = True Then
                    Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13613), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text)
                    ' MessageBox.Show returns a DialogResult, which is stored here as an Integer
                    ' and compared with the enum values.
                    Dim dr As Integer = MessageBox.Show(ResourceStrings.GetString(13660), "", MessageBoxButtons.YesNo)
                    If dr = DialogResult.Yes Then
                        cmd.ExecuteNonQuery()
                        HotspotUserListView.Items.Clear()
                        RefreshHotspotUserList()
                    ElseIf dr = DialogResult.No Then

                    End If
                Else

                    Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13613), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text)
                    Dim dr As Integer = MessageBox.Show(ResourceStrings.GetString(13660), "", MessageBoxButtons.YesNo)
                    If dr = DialogResult.Yes Then
                        cmd.ExecuteNonQuery()
                        HotspotUserListView.Items.Clear()
                        ' LoadHotspotUsers adds rows without clearing, so the Clear call on the
                        ' line before it keeps rows from being duplicated.
                        LoadHotspotUsers()
                    Else
                    End If

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub
    Private Sub RunSelectedUserCommand()
        Try
            For Each i As ListViewItem In HotspotUserListView.SelectedItems
                ' Command 13685 is run for each selected hotspot user, keyed by the name in column
                ' 1.
                Dim cmd As ITikCommand = _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13685), ResourceStrings.GetString(13418), i.SubItems.Item(1).Text)
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
        ' This call sits outside the try block, so the list is refreshed once even when a command
        ' failed partway through the selection.
        RefreshHotspotUserList()
    End Sub


End Class
