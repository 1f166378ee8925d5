' Reads router state over the shared _tikConnection and mirrors it into this form's labels and
' list views, and sends enable or disable commands for hotspot users and PPP secrets. Every
' command word, field name and display text comes from ResourceStrings by numeric key. The list
' views are the link between reading and writing: the refresh methods put the user name in
' sub-item 1, and the disable and enable methods read that sub-item back to address the router
' entry. After each write, the matching list is rebuilt so the status column and red colouring
' stay current.
Imports tik4net
Imports tik4net.Objects
Imports tik4net.Objects.Ip.Hotspot
Imports tik4net.Objects.Ppp

Partial Public Class MainForm
    Inherits Form


    ''' <summary>
    ''' Fills the resource labels from the sentences the command returns; with several sentences,
    ''' the last one's values stay on screen. Any failure, including a non-numeric field, stops the
    ''' loop and shows the message in a critical box.
    ''' </summary>
    Private Sub RefreshResourceInfo()

        Try
            For Each interfaceres As ITikReSentence In _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(12993)).ExecuteList

                ' The same field goes to two labels, once with the suffix from key 13055 and once
                ' bare.
                Label14.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13038)) & ResourceStrings.GetString(13055)
                Label06.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13038))
                SubtitleLabel2.Text = ResourceStrings.GetString(12468) & interfaceres.GetResponseField(ResourceStrings.GetString(13060)) & ResourceStrings.GetString(12471)
                ReferenceLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13095))
                DateLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13110))
                TotalLabel3.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13117)) & ResourceStrings.GetString(13136)
                UnitLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13145))
                StatusLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13166)) & ResourceStrings.GetString(1688)

                ' The two string fields are divided as numbers through late-bound conversion, and
                ' the result is scaled to a percentage, e.g. 250 / 1000 * 100 = 25.
                SizeLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13187)) / interfaceres.GetResponseField(ResourceStrings.GetString(13210)) * 100
                ' Val reads the leading number back out of the label text, so the percentage is
                ' parsed from what was displayed rather than kept as a Double.
                Dim firstRatio As Decimal = CDec(Val(SizeLabel.Text))
                ' Shows the number in key 2421 minus the whole part of the ratio; for 1 / 3 * 100
                ' = 33.33, Truncate gives 33.
                NameLabel.Text = ResourceStrings.GetString(2421) - Math.Truncate(firstRatio) & ResourceStrings.GetString(13055)
                Label04.Text = ResourceStrings.GetString(2421) - Math.Truncate(firstRatio)

                ' Second ratio, handled the same way as the first pair but with fields 13235 and
                ' 13264.
                InfoLabel.Text = interfaceres.GetResponseField(ResourceStrings.GetString(13235)) / interfaceres.GetResponseField(ResourceStrings.GetString(13264)) * 100
                Dim secondRatio As Decimal = CDec(Val(InfoLabel.Text))
                HintLabel2.Text = ResourceStrings.GetString(2421) - Math.Truncate(secondRatio) & ResourceStrings.GetString(13055)
                Label05.Text = ResourceStrings.GetString(2421) - Math.Truncate(secondRatio)

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

End Sub
    ''' <summary>
    ''' Counts hotspot users whose comment exactly equals key 13295 and shows the total; on error
    ''' the label keeps its previous value.
    ''' </summary>
    Private Sub CountHotspotUsers()

        Dim totalvouchers As Integer = 0

        Try
            For Each user As HotspotUser In _tikConnection.LoadList(Of HotspotUser)
                If user.Comment = ResourceStrings.GetString(13295) Then
                    totalvouchers += 1
                End If
            Next
           ProfileLabel.Text = totalvouchers.ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Runs a command filtered by the text in ColumnCombo and copies one field into TextBoxSix;
    ''' with no results the box is left unchanged, and with several the last one wins.
    ''' </summary>
    Private Sub LookupHotspotUser()

        Try
            For Each userres As ITikReSentence In _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(12911), ResourceStrings.GetString(12239), ColumnCombo.Text).ExecuteList

                TextBoxSix.Text = userres.GetResponseField(ResourceStrings.GetString(13308))

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds the hotspot user list from a full LoadList; clearing first prevents duplicate rows
    ''' on repeated calls.
    ''' </summary>
    Public Sub RefreshHotspotUserList()

        Try
            HotspotUserListView.Items.Clear()
            Dim userList = _tikConnection.LoadList(Of HotspotUser)()
            For Each user As HotspotUser In userList
                ' The user whose name equals key 13325 is never listed and is not included in the
                ' count.
                If user.Name <> ResourceStrings.GetString(13325) Then


                    ' Column order matters: Server is the item text and Name is sub-item 1, which
                    ' the enable and disable methods read back.
                    Dim item = HotspotUserListView.Items.Add(user.Server)
                    item.SubItems.Add(user.Name)
                    item.SubItems.Add(user.Password)
                    item.SubItems.Add(user.Profile)
                    item.SubItems.Add(user.LimitUptime)
                    item.SubItems.Add(user.Uptime)
                    item.SubItems.Add(FormatBytes(user.BytesIn))
                    item.SubItems.Add(FormatBytes(user.BytesOut))
                    item.SubItems.Add(user.Id)

                    If user.Disabled = True Then
                        item.SubItems.Add(ResourceStrings.GetString(13352))
                        ' Add appends, so Count - 1 is the row just created; disabled rows are
                        ' drawn in red.
                        HotspotUserListView.Items(HotspotUserListView.Items.Count - 1).ForeColor = Color.Red

                    Else
                        item.SubItems.Add(ResourceStrings.GetString(13359))

                    End If

                End If
            Next

            ' The count reflects only rows actually added, so the skipped user is not counted.
            ErrorLabel2.Text = HotspotUserListView.Items.Count & ResourceStrings.GetString(13364)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' For each selected row, sends the command from key 13377 naming the user from sub-item 1 and
    ''' setting field 13425 to the key 13352 value, the same string the list shows for disabled
    ''' users.
    ''' </summary>
    Private Sub DisableSelectedHotspotUsers()
        Try
            For Each item As ListViewItem In HotspotUserListView.SelectedItems

                ' The checkboxes choose how the view is reloaded after each command; if neither is
                ' checked, nothing is sent.
                If CheckBoxTwo.Checked Then

                    _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13377), ResourceStrings.GetString(13418), item.SubItems(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13352)).ExecuteNonQuery()

                    RefreshHotspotUserList()

                ElseIf CheckBoxOne.Checked Then

                    _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13377), ResourceStrings.GetString(13418), item.SubItems(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13352)).ExecuteNonQuery()

                    ' Clears before LoadHotspotUsers so its rows do not stack on the old ones.
                    HotspotUserListView.Items.Clear()
                    LoadHotspotUsers()

                End If

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Mirror of DisableSelectedHotspotUsers, except field 13425 is set to the key 13359 value,
    ''' which the list shows for enabled users.
    ''' </summary>
    Private Sub EnableSelectedHotspotUsers()
        Try
            For Each item As ListViewItem In HotspotUserListView.SelectedItems

                If CheckBoxTwo.Checked Then

                    _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13377), ResourceStrings.GetString(13418), item.SubItems(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13359)).ExecuteNonQuery()

                    RefreshHotspotUserList()

                ElseIf CheckBoxOne.Checked Then

                    _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13377), ResourceStrings.GetString(13418), item.SubItems(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13359)).ExecuteNonQuery()

                    HotspotUserListView.Items.Clear()
                    LoadHotspotUsers()

                End If

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the PPP secret list; the clear sits outside the Try, so on failure the view stays
    ''' empty or partly filled.
    ''' </summary>
    Public Sub RefreshPppSecretList()
        DetailsListView.Items.Clear()

        Try
            For Each user As PppSecret In _tikConnection.LoadList(Of PppSecret)
                ' Service is the item text and Name is sub-item 1, the column
                ' DisableSelectedPppSecrets reads.
                Dim item = DetailsListView.Items.Add(user.Service)
                item.SubItems.Add(user.Name)
                item.SubItems.Add(user.Password)
                item.SubItems.Add(user.Profile)
                item.SubItems.Add(user.LocalAddress)
                item.SubItems.Add(user.RemoteAddress)
                item.SubItems.Add(user.Id)
                If user.Disabled = True Then
                    item.SubItems.Add(ResourceStrings.GetString(13352))
                    DetailsListView.Items(DetailsListView.Items.Count - 1).ForeColor = Color.Red
                Else
                    item.SubItems.Add(ResourceStrings.GetString(13359))

                End If


            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try

        ' Runs after the Try, so the count is refreshed even when loading failed partway.
        AverageLabel2.Text = DetailsListView.Items.Count & ResourceStrings.GetString(13364)

    End Sub
    ''' <summary>
    ''' Disables each selected secret by name with command key 13442, with no checkbox condition,
    ''' and reloads the list after every command.
    ''' </summary>
    Private Sub DisableSelectedPppSecrets()
        Try
            For Each item As ListViewItem In DetailsListView.SelectedItems

                _tikConnection.CreateCommandAndParameters(ResourceStrings.GetString(13442), ResourceStrings.GetString(13418), item.SubItems(1).Text, ResourceStrings.GetString(13425), ResourceStrings.GetString(13352)).ExecuteNonQuery()

                RefreshPppSecretList()

            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub
End Class
