' Switches MainTabs pages when their buttons are clicked, and then fills each page with loader
' methods kept elsewhere in the class. It also shows selection counts for several list views, and
' saves or restores three-line voucher layout files named from _layoutPathPrefix. The dashboard
' handler reads three labels as numbers and sets three progress gauges and their colours by
' threshold bands. Each value of 50000 or more starts one of three timers, and the Tick handler
' for that timer swaps its gauge between red and white so it blinks. Every page handler selects
' its tab first, and combos are cleared before the loaders run.
Imports System.IO

Partial Public Class MainForm
    Inherits Form

#Region "START UP FUNCTION"
    ''' <summary>
    ''' Runs the dashboard loaders and then sizes and colours the gauges from the label texts. The
    ''' labels are converted implicitly to numbers, so a label whose text is not numeric raises
    ''' InvalidCastException at the assignment or comparison.
    ''' </summary>
    Private Sub OnDashboardTabShown(sender As Object, e As EventArgs) Handles DashboardTabButton.Click
        MainTabs.SelectedTab = DashboardTab
        RefreshResourceInfo()
        LoadAccounting()
        LoadSerialNumber()
        LoadEthernetMonitor()
        LoadBoardName()
        RefreshResourceInfo()
        LoadLastHotspotUser()
        LoadClock()
        CountHotspotUsers()
        LoadClock()
        ' Worked example: text "12000" sets the ring to 12000. It skips the 50000 test and matches
        ' the 10000 band, so the ring is red and ClockTimer stays off.
        ProgressRing.Value = Label06.Text
        ClockTimer.Enabled = False
        ' Bands are tested from the highest down, and a value takes the first band it meets: 10000
        ' to 49999 red and steady, 5000 to 9999 yellow, 1000 to 4999 blue, and below 1000 lime.
        If Label06.Text >= 50000 Then
            ProgressRing.ProgressColor = Color.Red
            ' Only values of 50000 or more start ClockTimer, which makes this gauge blink; it is
            ' stopped above on every visit.
            ClockTimer.Enabled = True
        ElseIf Label06.Text >= 10000 Then
            ProgressRing.ProgressColor = Color.Red
        ElseIf Label06.Text >= 5000 Then
            ProgressRing.ProgressColor = Color.Yellow
        ElseIf Label06.Text >= 1000 Then
            ProgressRing.ProgressColor = Color.Blue
        Else
            ProgressRing.ProgressColor = Color.Lime
        End If
        ' Same bands for Label05. Here AnimationTimer is the timer that is stopped first and
        ' started only at 50000 or more.
        SecondaryProgress.Value = Label05.Text
        AnimationTimer.Enabled = False
        If Label05.Text >= 50000 Then
            SecondaryProgress.ProgressColor = Color.Red
            AnimationTimer.Enabled = True
        ElseIf Label05.Text >= 10000 Then
            SecondaryProgress.ProgressColor = Color.Red
        ElseIf Label05.Text >= 5000 Then
            SecondaryProgress.ProgressColor = Color.Yellow
        ElseIf Label05.Text >= 1000 Then
            SecondaryProgress.ProgressColor = Color.Blue
        Else
            SecondaryProgress.ProgressColor = Color.Lime
        End If
        ' Same bands for Label04, with RefreshTimer as the blinking timer.
        TertiaryProgress.Value = Label04.Text
        RefreshTimer.Enabled = False
        If Label04.Text >= 50000 Then
            TertiaryProgress.ProgressColor = Color.Red
            RefreshTimer.Enabled = True
        ElseIf Label04.Text >= 10000 Then
            TertiaryProgress.ProgressColor = Color.Red
        ElseIf Label04.Text >= 5000 Then
            TertiaryProgress.ProgressColor = Color.Yellow
        ElseIf Label04.Text >= 1000 Then
            TertiaryProgress.ProgressColor = Color.Blue
        Else
            TertiaryProgress.ProgressColor = Color.Lime
        End If

    End Sub
#End Region

#Region "GO TO PAGES"
    ''' <summary>
    ''' The recursive call at the Yes answer runs after the box has been cleared, so it always takes
    ''' the loading branch and recurses at most once.
    ''' </summary>
    Private Sub OnVoucherTabShown(sender As Object, e As EventArgs) Handles VoucherTabButton.Click
        ' A non-empty outlet name blocks this page until the user disconnects. The lists are
        ' loaded only when the box is empty.
        If OutletNameBox.Text <> "" Then
            MsgBox("Please Disconnect Connection First to Server Before accessing this Page!", MsgBoxStyle.Information)
            Dim answer = MsgBox("Do you want disconnect the connection?", MsgBoxStyle.YesNo)
            ' Yes clears the outlet name, which unblocks the page, and opens it.
            If answer = MsgBoxResult.Yes Then
                OutletNameBox.Clear()
                OnVoucherTabShown(sender, e)
            End If
        Else
            ' The three combos are emptied before the loaders run, so each visit starts from empty
            ' lists.
            MainTabs.SelectedTab = VoucherTab
            ColumnCombo.Items.Clear()
            ModeCombo.Items.Clear()
            ModeComboBox.Items.Clear()
            LoadProfiles()
            LoadProfileNames()
            AddCodeLengths()
            LoadSourceItems()
            LoadDirectories()
            FirstOptionCombo.Enabled = True
            SecondOptionCombo.Enabled = True
        End If
    End Sub
    Private Sub OnHotspotTabShown(sender As Object, e As EventArgs) Handles HotspotTabButton.Click
        MainTabs.SelectedTab = HotspotTab
        LoadHotspotActiveUsers()
        LoadHotspotProfiles()
        ' The recharge menu entry is hidden again on every visit to this page.
        RechargeMenuItem.Visible = False
    End Sub
    Private Sub OnPppTabShown(sender As Object, e As EventArgs) Handles PppTabButton.Click
        MainTabs.SelectedTab = PppTab
        LoadPppActive()
        RefreshPppSecretList()
        LoadPppProfiles()
    End Sub
    ''' <summary>
    ''' ComboBox01 is the name list that SaveFormData uses to build the layout file name, so it is
    ''' rebuilt on each visit.
    ''' </summary>
    Private Sub OnVoucherLayoutTabShown(sender As Object, e As EventArgs) Handles VoucherLayoutTabButton.Click
        MainTabs.SelectedTab = VoucherLayoutTab
        ComboBox01.Items.Clear()
        LoadProfileNames()
    End Sub
    Private Sub OnProfileListTabShown(sender As Object, e As EventArgs) Handles ProfileListTabButton.Click
        MainTabs.SelectedTab = ProfileListTab
        LoadProfileList()
    End Sub
    ''' <summary>
    ''' Only switches the tab. No data is loaded for this page.
    ''' </summary>
    Private Sub OnHelpTabShown(sender As Object, e As EventArgs) Handles HelpTabButton.Click
        MainTabs.SelectedTab = InfoTab
    End Sub
#End Region

#Region "LIST VOUCHER UI"
    Private Sub OnExportReportClicked(sender As Object, e As EventArgs) Handles ExportReportButton.Click
        TargetBox.Clear()
        ' The four parts are joined with no separator, so any line breaks must already be in the
        ' boxes' text.
        TargetBox.Text = HeaderBox.Text + RowBox.Text + FooterBox.Text + PageBreakBox.Text
        ' Passing False overwrites the file on every export instead of appending to it.
        My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\RestoreUILabel.ini", TargetBox.Text, False) 'Store inside RestoreUILabel
        Process.Start(Application.StartupPath + "\RestoreUILabel.ini") 'Open RestoreUILabel.ini file
    End Sub
    Private Sub OnOpenSelectedFileClicked(sender As Object, e As EventArgs) Handles OpenSelectedFileButton.Click
        If FilesListView.SelectedItems.Count = 0 Then Return
        ' The path is the startup folder, then the chosen directory name, then the first column of
        ' the first selected row. The handler returns earlier when no row is selected.
        Process.Start(Application.StartupPath + "\" + DirectoryComboBox.Text + "\" + FilesListView.SelectedItems(0).SubItems(0).Text)
    End Sub
    Private Sub UpdateFirstListCount(sender As Object, e As EventArgs) Handles FilesListView.SelectedIndexChanged
        VersionLabel2.Text = "Selected:" + CStr(FilesListView.SelectedItems.Count) + " Items"
    End Sub
    Private Sub OnCheckInputClicked(sender As Object, e As EventArgs) Handles CheckInputButton.Click
        ' For strings, VB treats an empty text as equal to Nothing. So any non-empty directory
        ' name shows the warning, and LoadFiles runs only when the combo text is empty.
        If DirectoryComboBox.Text <> Nothing Then
            MessageBox.Show("Sorry! You cannot modify inside user template folder! Try Modifying Network/Comments")
        Else
            LoadFiles()
        End If
    End Sub
#End Region

#Region "LIST USER PROFILE UI"
    Private Sub UpdateSecondListCount(sender As Object, e As EventArgs) Handles HotspotActiveListView.SelectedIndexChanged
        CountLabel3.Text = "Selected:" + CStr(HotspotActiveListView.SelectedItems.Count) + " Items"
    End Sub
    Private Sub UpdateThirdListCount(sender As Object, e As EventArgs) Handles HotspotUserListView.SelectedIndexChanged
        NoteLabel.Text = "Selected:" + CStr(HotspotUserListView.SelectedItems.Count) + " Items"
    End Sub
#End Region

#Region "LIST USER PROFILE"
    Private Sub UpdateFourthListCount(sender As Object, e As EventArgs) Handles ActiveListView.SelectedIndexChanged
        PathLabel.Text = "Selected:" + CStr(ActiveListView.SelectedItems.Count) + " Items"
    End Sub
    ''' <summary>
    ''' PathLabel is shared with ActiveListView, so it shows the count of whichever of the two lists
    ''' changed selection last.
    ''' </summary>
    Private Sub UpdateFifthListCount(sender As Object, e As EventArgs) Handles PppActiveListView.SelectedIndexChanged
        PathLabel.Text = "Selected:" + CStr(PppActiveListView.SelectedItems.Count) + " Items"
    End Sub
#End Region

#Region "LIST VOUCHER UI & LIST PROFILE & LIST PPPoE PROFILE"
    Private Sub UpdateSixthListCount(sender As Object, e As EventArgs) Handles DetailsListView.SelectedIndexChanged
        TotalLabel.Text = "Selected:" + CStr(DetailsListView.SelectedItems.Count) + " Items"
    End Sub
    Private Sub UpdateSeventhListCount(sender As Object, e As EventArgs) Handles ItemsListView.SelectedIndexChanged
        MessageLabel.Text = "Selected:" + CStr(ItemsListView.SelectedItems.Count) + " Items"
    End Sub
#End Region

#Region "TIMER"
    ''' <summary>
    ''' Each tick flips the gauge between red and white. White also whitens the back colour and the
    ''' hint label, so the gauge seems to vanish. Any other colour, such as yellow, falls through
    ''' both tests and is left unchanged.
    ''' </summary>
    Private Sub ToggleSecondProgressTheme(sender As Object, e As EventArgs) Handles AnimationTimer.Tick
        If SecondaryProgress.ProgressColor = Color.Red Then
            SecondaryProgress.ProgressColor = Color.White
            SecondaryProgress.ProgressBackColor = Color.White
            HintLabel2.ForeColor = Color.White
        ElseIf SecondaryProgress.ProgressColor = Color.White Then
            SecondaryProgress.ProgressColor = Color.Red
            SecondaryProgress.ProgressBackColor = Color.Gainsboro
            HintLabel2.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' ClockTimer blinks ProgressRing and Label14, with the same red and white flip as above.
    ''' </summary>
    Private Sub ToggleFirstProgressTheme(sender As Object, e As EventArgs) Handles ClockTimer.Tick
        If ProgressRing.ProgressColor = Color.Red Then
            ProgressRing.ProgressColor = Color.White
            ProgressRing.ProgressBackColor = Color.White
            Label14.ForeColor = Color.White
        ElseIf ProgressRing.ProgressColor = Color.White Then
            ProgressRing.ProgressColor = Color.Red
            ProgressRing.ProgressBackColor = Color.Gainsboro
            Label14.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' RefreshTimer blinks TertiaryProgress and NameLabel in the same way.
    ''' </summary>
    Private Sub ToggleThirdProgressTheme(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        If TertiaryProgress.ProgressColor = Color.Red Then
            TertiaryProgress.ProgressColor = Color.White
            TertiaryProgress.ProgressBackColor = Color.White
            NameLabel.ForeColor = Color.White
        ElseIf TertiaryProgress.ProgressColor = Color.White Then
            TertiaryProgress.ProgressColor = Color.Red
            TertiaryProgress.ProgressBackColor = Color.Gainsboro
            NameLabel.ForeColor = Color.Black
        End If
    End Sub
#End Region

#Region "BACKUP DROP DOWN UI"
    Private Sub OnSaveClicked(sender As Object, e As EventArgs) Handles SaveButton.Click
        SaveFormData()
    End Sub
    Private Sub SaveFormData()
        ' The array has three slots, indices 0 to 2, which match the three lines that LoadFormData
        ' reads back.
        Dim lines As String() = New String(2) {}
        lines(0) = TextBox01.Text
        ' Two controls are joined into one line with no separator. For example, "10" and "MB" are
        ' stored as "10MB".
        lines(1) = TextBox02.Text + ComboBox02.Text
        lines(2) = ComboBox03.Text

        ' The file name is _layoutPathPrefix followed by the selected name and ".txt". Any existing file
        ' with that name is overwritten.
        File.WriteAllLines(_layoutPathPrefix + ComboBox01.Text + ".txt", lines)
        MessageBox.Show("Voucher UI has been successfully generated!")
    End Sub
#End Region

#Region "RESTORE DROP DOWN UI"
    Private Sub LoadFormData()
        Dim templatePath = _layoutPathPrefix + ColumnCombo.Text + ".txt"
        If File.Exists(templatePath) Then
            LimitBox.Text = File.ReadAllLines(_layoutPathPrefix + ColumnCombo.Text + ".txt")(0)
            TextBoxSix.Text = File.ReadAllLines(_layoutPathPrefix + ColumnCombo.Text + ".txt")(1)
            SourceBox.Text = File.ReadAllLines(_layoutPathPrefix + ColumnCombo.Text + ".txt")(2)
        Else
            MsgBox("Sorry the selected template file is missing", MsgBoxStyle.Information)
            ' When the template is missing, the combo is emptied and the user is sent back to
            ' VoucherLayoutTab.
            ColumnCombo.Items.Clear()
            MainTabs.SelectedTab = VoucherLayoutTab
        End If
    End Sub
#End Region

#Region "ABOUT UI FUNCTION"
    Private Sub OnEnablePppSecretsClicked(sender As Object, e As EventArgs) Handles EnablePppSecretMenuItem.Click
        EnableSelectedPppSecrets()
    End Sub
    Private Sub OnDisablePppSecretsClicked(sender As Object, e As EventArgs) Handles DisablePppSecretMenuItem.Click
        DisableSelectedPppSecrets()
    End Sub
    ''' <summary>
    ''' The empty Catch discards any error from Process.Start, so if the link cannot be opened the
    ''' user sees nothing.
    ''' </summary>
    Private Sub OnLinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ProjectLink.LinkClicked
        Try 'Open Link!
            Process.Start("https://projects.example/voucher-tool/")
        Catch
        End Try
    End Sub
#End Region

#Region "CONNECT & DISCONNECT FROM SERVER"
    ''' <summary>
    ''' After ApplyRuleChanges, the user list is emptied and reloaded by LoadHotspotUsers, so the
    ''' view is rebuilt after the change.
    ''' </summary>
    Private Sub OnResetClicked(sender As Object, e As EventArgs) Handles ResetButton.Click
        ApplyRuleChanges()
        HotspotUserListView.Items.Clear()
        LoadHotspotUsers()
    End Sub
    ''' <summary>
    ''' Same reload sequence as the reset button, but it runs ApplyRuleChangesPaired first.
    ''' </summary>
    Private Sub OnResetCountersClicked(sender As Object, e As EventArgs) Handles ResetCounterMenuItem.Click
        ApplyRuleChangesPaired()
        HotspotUserListView.Items.Clear()
        LoadHotspotUsers()
    End Sub
    Private Sub OnDisableUsersClicked(sender As Object, e As EventArgs) Handles DisableUserMenuItem.Click
        DisableSelectedHotspotUsers()
    End Sub
#End Region
End Class
