Imports System.ComponentModel
Imports System.Drawing
Imports System.Reflection

''' <summary>Files, dashboard and the window: old vouchers, the profile list, the dashboard, the sidebar and title bar.</summary>
Public Class DashboardTests
    ''' <summary>
    ''' This is the text ApiCommand.Execute throws when a command's text is "". The program shows
    ''' that text in a message box, and the harness records it in Messages.
    ''' </summary>
    Private Const EmptyCommand As String = "The command text is empty."

    <Fact>
    Public Sub DashboardShowsTheRouterValuesAndTheHiddenResourceQueryEndsInItsMessage()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                ' Messages is cleared after login, so only the boxes raised by the dashboard click
                ' are compared below.
                h.Messages.Clear()
                Harness.Click(main.DashboardTabButton)
                Assert.Same(main.DashboardTab, main.MainTabs.SelectedTab)
                ' RefreshResourceInfo runs twice and its command is a hidden string.
                Assert.Equal({EmptyCommand, EmptyCommand}, h.Messages)
                Assert.Equal({"no", "STUB0001", "ether1", "all", "12:34:56", "carol", "carol789", "default"},
                             {main.BoardLabel.Text, main.SerialLabel.Text, main.RouterOsLabel.Text, main.GreetingLabel.Text,
                              main.IdentityLabel.Text, main.ResourceNameLabel.Text, main.MedianLabel.Text, main.CaptionLabel.Text})
                ' Every seeded user has a comment, none equals the hidden voucher comment.
                Assert.Equal("0", main.ProfileLabel.Text)
                ' With all three counts at "0", each ring is Lime. This is the lowest band in the
                ' thresholds that the next test pins down.
                Assert.Equal({"0", "0", "0"}, {main.Label04.Text, main.Label05.Text, main.Label06.Text})
                Assert.Equal({Color.Lime, Color.Lime, Color.Lime}, {main.ProgressRing.ProgressColor, main.SecondaryProgress.ProgressColor, main.TertiaryProgress.ProgressColor})
            End Sub)
    End Sub

    <Fact>
    Public Sub RingColoursFollowTheThresholdsAndOnlyFiftyThousandBlinks()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                ' The counts are written straight into the labels before the click. The expected
                ' colours show that the rings are coloured from these texts: 50000 and 10000 give
                ' Red, and 5000 gives Yellow.
                main.Label06.Text = "50000" : main.Label05.Text = "10000" : main.Label04.Text = "5000"
                Harness.Click(main.DashboardTabButton)
                Assert.Equal({Color.Red, Color.Red, Color.Yellow}, {main.ProgressRing.ProgressColor, main.SecondaryProgress.ProgressColor, main.TertiaryProgress.ProgressColor})
                ' Just after the click, only ClockTimer is running. AnimationTimer and
                ' RefreshTimer stay off.
                Assert.Equal({True, False, False}, {main.ClockTimer.Enabled, main.AnimationTimer.Enabled, main.RefreshTimer.Enabled})
                ' The loop waits at most three seconds for the first ring to leave Red. It pumps
                ' 20 ms at a time so that the form's timers can tick on this thread. If the colour
                ' never changes, the loop stops at the deadline and the next assert fails.
                Dim until = DateTime.Now.AddSeconds(3)
                Do While main.ProgressRing.ProgressColor = Color.Red AndAlso DateTime.Now < until
                    Harness.Pump(20)
                Loop
                ' After the blink, the 50000 ring and Label14 are White while the 10000 ring is
                ' still Red. So only the ring at fifty thousand blinks.
                Assert.Equal(Color.White, main.ProgressRing.ProgressColor)
                Assert.Equal(Color.White, main.Label14.ForeColor)
                Assert.Equal(Color.Red, main.SecondaryProgress.ProgressColor)

                ' 999 against 1000 pins the Lime-to-Blue step at 1000. The value 0 shows that the
                ' third ring goes back to Lime from Yellow.
                main.Label06.Text = "999" : main.Label05.Text = "1000" : main.Label04.Text = "0"
                Harness.Click(main.DashboardTabButton)
                Assert.Equal({Color.Lime, Color.Blue, Color.Lime}, {main.ProgressRing.ProgressColor, main.SecondaryProgress.ProgressColor, main.TertiaryProgress.ProgressColor})
                ' The ring's Value takes the count itself, so 999 gives 999.
                Assert.Equal(999, main.ProgressRing.Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfileListShowsTheHotspotProfilesButTheDefault()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                h.Messages.Clear()
                Harness.Click(main.ProfileListTabButton)
                Assert.Same(main.ProfileListTab, main.MainTabs.SelectedTab)
                ' Listing the profiles raises no message box at all.
                Assert.Empty(h.Messages)
                ' The default profile (*FFFFFFFE) is left out.
                Assert.Equal({"*1,*1,1hour", "*2,*2,1day"}, main.FileListView.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(",", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
            End Sub)
    End Sub

    ''' <summary>The hidden vouchers sub-path is "", so the program folder stands in for the vouchers folder.</summary>
    <Fact>
    Public Sub OldVouchersListTheFoldersAndTheFilesWithSizesAndCount()
        ' A file of known size is written into the program folder, which the test treats as the
        ' vouchers folder. The Finally block deletes it even if the test fails.
        Dim written = Path.Combine(Harness.StartupPath, "old-voucher-test.txt")
        Try
            ' 512 ASCII characters make 512 bytes, so its row must read "512 Bytes".
            File.WriteAllText(written, New String("x"c, 512))
            Harness.Run(
                Sub(h)
                    Dim main = OpenOldVouchers(h)
                    Dim folders = main.DirectoryComboBox.Items.Cast(Of DirectoryInfo).Select(Function(d) d.Name).ToList()
                    ' Folder names are compared without regard to order, so the combo box may list
                    ' them in any order. It must still hold exactly the startup folder's
                    ' subfolders.
                    Assert.Equal(Directory.GetDirectories(Harness.StartupPath).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n), folders.OrderBy(Function(n) n))
                    Assert.Contains("Design Vouchers", folders)
                    Harness.Click(main.CheckInputButton)
                    Dim row = main.FilesListView.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = "old-voucher-test.txt")
                    Assert.Equal("512 Bytes", row.SubItems(1).Text)
                    ' The count label must equal the number of files in the program folder, the
                    ' written file included.
                    Assert.Equal(CStr(Directory.GetFiles(Harness.StartupPath).Length), main.FileCountLabel.Text)
                End Sub)
        Finally
            File.Delete(written)
        End Try
    End Sub

    <Fact>
    Public Sub OldVouchersRefuseToListAChosenFolder()
        Harness.Run(
            Sub(h)
                Dim main = OpenOldVouchers(h)
                ' The first folder in the combo box is chosen. Listing it must give the refusal
                ' message, an empty file list and a count of "0".
                main.DirectoryComboBox.SelectedIndex = 0
                h.Messages.Clear()
                Harness.Click(main.CheckInputButton)
                Assert.Equal({"Sorry! You cannot modify inside user template folder! Try Modifying Network/Comments"}, h.Messages)
                Assert.Equal(0, main.FilesListView.Items.Count)
                Assert.Equal("0", main.FileCountLabel.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Mono's shell-execute finds xdg-open on PATH but never starts it, so nothing is opened: the link
    ''' swallows the failure, the open button lets it escape ("Access denied": the file was found).
    ''' </summary>
    <Fact>
    Public Sub OpeningAFileOrTheLinkNeverReachesXdgOpenUnderMono()
        ' The temporary log's path is set in XDG_OPEN_LOG for the length of the test. The last
        ' assert expects the log to be still empty after both open attempts.
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        Try
            Harness.Run(
                Sub(h)
                    Dim main = OpenOldVouchers(h)
                    Harness.Click(main.CheckInputButton)
                    ' With no file selected, this first click must not throw.
                    Harness.Click(main.OpenSelectedFileButton)
                    main.FilesListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "AppForms.exe.config").Selected = True
                    ' Harness.Click calls OnClick through reflection, so an exception that escapes
                    ' the handler arrives wrapped in TargetInvocationException. Its inner
                    ' exception carries the real failure.
                    Dim escaped = Assert.Throws(Of TargetInvocationException)(Sub() Harness.Click(main.OpenSelectedFileButton))
                    Assert.IsType(Of Win32Exception)(escaped.InnerException)
                    Assert.Equal("Access denied", escaped.InnerException.Message)
                    ' The link is on the info page, so that page is shown before the click is
                    ' raised on the link's first Link.
                    main.MainTabs.SelectedTab = main.InfoTab
                    Harness.Raise(main.ProjectLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.ProjectLink.Links(0)))
                    ' The pump gives any started process, and the form's queued events, 300 ms
                    ' before the log is read.
                    Harness.Pump(300)
                    Assert.Equal("", File.ReadAllText(log))
                End Sub)
        Finally
            ' The variable is cleared and the log deleted here, so a failed test leaves neither
            ' behind.
            Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Nothing)
            File.Delete(log)
        End Try
    End Sub

    <Fact>
    Public Sub SidebarReachesEveryPage()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                ' Each pair holds a sidebar control and the page it must select. HelpTabButton and
                ' InfoTabButton both lead to InfoTab.
                Dim pages As New List(Of Tuple(Of Control, TabPage)) From {
                    Tuple.Create(Of Control, TabPage)(main.DashboardTabButton, main.DashboardTab), Tuple.Create(Of Control, TabPage)(main.HelpTabButton, main.InfoTab),
                    Tuple.Create(Of Control, TabPage)(main.VoucherTabButton, main.VoucherTab), Tuple.Create(Of Control, TabPage)(main.InfoTabButton, main.InfoTab),
                    Tuple.Create(Of Control, TabPage)(main.HotspotTabButton, main.HotspotTab), Tuple.Create(Of Control, TabPage)(main.PppTabButton, main.PppTab),
                    Tuple.Create(Of Control, TabPage)(main.VoucherLayoutTabButton, main.VoucherLayoutTab), Tuple.Create(Of Control, TabPage)(main.ProfileListTabButton, main.ProfileListTab),
                    Tuple.Create(Of Control, TabPage)(main.TemplatesTabButton, main.TemplatesTab)}
                For Each page In pages
                    ' Every button must sit in SidebarPanel2 before it is clicked.
                    Assert.Same(main.SidebarPanel2, page.Item1.Parent)
                    Harness.Click(page.Item1)
                    Assert.Same(page.Item2, main.MainTabs.SelectedTab)
                Next
            End Sub)
    End Sub

    ''' <summary>Minimize sets WindowState from a hidden number (0 = Normal), so it leaves the window as it is.</summary>
    <Fact>
    Public Sub TitleBarDragsTheWindowAndMinimizeLeavesItNormal()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                Dim start = main.Location
                ' Cursor.Position is moved together with each raised mouse event, so the cursor
                ' and the event's coordinates always agree.
                Cursor.Position = main.ContentPanel2.PointToScreen(New Point(600, 20))
                Harness.Raise(main.ContentPanel2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 600, 20, 0))
                Cursor.Position = main.ContentPanel2.PointToScreen(New Point(640, 50))
                Harness.Raise(main.ContentPanel2, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 640, 50, 0))
                Harness.Raise(main.ContentPanel2, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 640, 50, 0))
                ' Going from (600, 20) to (640, 50) must move the window by exactly 40 across and
                ' 30 down.
                Assert.Equal(New Point(start.X + 40, start.Y + 30), main.Location)
                Harness.Click(main.MinimizeButton)
                Assert.Equal(FormWindowState.Normal, main.WindowState)
            End Sub)
    End Sub

    ''' <summary>
    ''' This logs in, opens the voucher page and selects SettingsTabPage2 of OptionsTabControl. The
    ''' old-voucher controls used by the tests that call it are on that tab.
    ''' </summary>
    Private Shared Function OpenOldVouchers(h As Harness) As App.Forms.MainForm
        Dim main = h.LogIn()
        Harness.Click(main.VoucherTabButton)
        main.OptionsTabControl.SelectedTab = main.SettingsTabPage2
        Return main
    End Function
End Class
