Imports System.Drawing

''' <summary>What the hotspot and PPP tests share: picking rows as a user does, reading lists and router rows.</summary>
Friend Module ListSteps
    ''' <summary>Opens the list's tab and selects exactly the rows whose column col holds one of the texts.</summary>
    Sub Pick(list As ListView, col As Integer, ParamArray texts As String())
        ' Pick first selects the tab page that holds the list, as a user would see it. It needs
        ' the list to sit directly on a TabPage inside a TabControl; otherwise the casts throw.
        CType(list.Parent.Parent, TabControl).SelectedTab = CType(list.Parent, TabPage)
        ' Every item is set, so any earlier selection is cleared. Matching is exact and
        ' case-sensitive, and passing no texts leaves nothing selected.
        For Each item As ListViewItem In list.Items
            item.Selected = texts.Contains(item.SubItems(col).Text)
        Next
    End Sub

    ''' <summary>
    ''' Returns one column's texts in display order, where column 0 is the item's own text. It
    ''' throws if any row has fewer subitems than col.
    ''' </summary>
    Function Column(list As ListView, col As Integer) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(col).Text).ToArray()
    End Function

    ''' <summary>The values of the keys in the router row of that name.</summary>
    Function Fields(h As Harness, menu As String, name As String, ParamArray keys As String()) As String()
        ' Single fails the test if no row, or more than one row, of that menu has the name. A
        ' duplicate name therefore cannot pass unnoticed.
        Dim row = h.Rows(menu).Single(Function(r) r.GetResponseField("name") = name)
        ' Values come back in the order the keys were given. The tests below compare fields the
        ' router row lacks with an empty string.
        Return keys.Select(Function(k) row.GetResponseField(k)).ToArray()
    End Function

    ''' <summary>Changes the router behind the program's back, as another administrator would.</summary>
    Sub Behind(h As Harness, command As String, ParamArray args As String())
        ' Opens a separate connection from the program's own and disposes it afterwards, so the
        ' program only learns of the change when it reloads. Args alternate parameter name and
        ' value, as in "name", "nocomment".
        Using connection = h.Connect()
            connection.CreateCommandAndParameters(command, args).ExecuteNonQuery()
        End Using
    End Sub

    Function HotspotPage(h As Harness) As App.Forms.MainForm
        ' Every hotspot test starts logged in on the hotspot page with no messages recorded. The
        ' login's own success message is cleared, so counts below cover only the test's steps.
        Dim main = h.LogIn()
        Harness.Click(main.HotspotTabButton)
        h.Messages.Clear()
        Return main
    End Function
End Module

''' <summary>The hotspot page (sidebar "Hotspot") and its dialogs, against the router stand-in.</summary>
Public Class HotspotTests

    <Fact>
    Public Sub ActiveSessionsListWithCountAndKickReloadsWithItsMessage()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                ' Clicking the sidebar button is what brings the hotspot tab to the front.
                Assert.Same(main.HotspotTab, main.MainTabs.SelectedTab)
                ' Column 1 holds the user name of each session; the router starts with two.
                Assert.Equal({"alice", "bob"}, Column(main.HotspotActiveListView, 1))
                ' The count label shows the number of rows loaded, here 2.
                Assert.Equal("2", main.DescriptionLabel2.Text)
                ' Kick's command path is a hidden string: the router refuses it, the user sees why, the list reloads.
                Pick(main.HotspotActiveListView, 1, "alice")
                Harness.Click(main.KickHotspotMenuItem)
                ' Exactly one message, the refusal.
                Assert.Single(h.Messages)
                ' The router still has both sessions.
                Assert.Equal(2, h.Rows("/ip/hotspot/active").Count)
                ' After the reload the list still shows both names.
                Assert.Equal({"alice", "bob"}, Column(main.HotspotActiveListView, 1))
                ' The reload rebuilds the items, so the earlier selection is gone.
                Assert.Empty(main.HotspotActiveListView.SelectedItems)
            End Sub)
    End Sub

    <Fact>
    Public Sub AllUsersBoxListsEveryUserDisabledInRedAndTheCountFollowsTheSelection()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                ' Checking the all-users box is what loads the user list.
                Harness.Click(main.CheckBoxTwo)
                Assert.Equal({"admin", "alice", "bob", "carol"}, Column(main.HotspotUserListView, 1))
                ' Column 8 of the fourth row shows the router's value for that row as stored.
                Assert.Equal("*4", main.HotspotUserListView.Items(3).SubItems(8).Text)
                ' Only carol, the disabled user, is drawn in red.
                Assert.Equal({"carol"}, main.HotspotUserListView.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor = Color.Red).Select(Function(i) i.SubItems(1).Text))
                ' With this box the count goes to ErrorLabel2, not to DescriptionLabel2.
                Assert.Equal("4", main.ErrorLabel2.Text)
                ' Bytes in and out of alice and bob, each size in its unit.
                Assert.Equal({"512 KB", "4 MB", "2 MB", "16 MB"}, {1, 2}.SelectMany(Function(r) {6, 7}.Select(Function(c) main.HotspotUserListView.Items(r).SubItems(c).Text)))
                Pick(main.HotspotUserListView, 1, "alice", "bob")
                ' The note label follows the selection count, not the row count.
                Assert.Equal("Selected:2 Items", main.NoteLabel.Text)
                Harness.Click(main.CheckBoxTwo)
                ' Unchecking the box empties the list.
                Assert.Empty(main.HotspotUserListView.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub OtherUsersBoxListsTheCommentedUsers()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                ' The added user has no comment, so the commented-users list must leave it out.
                Behind(h, "/ip/hotspot/user/add", "name", "nocomment")
                Harness.Click(main.CheckBoxOne)
                ' Only the four seeded users appear; "nocomment" is excluded.
                Assert.Equal({"admin", "alice", "bob", "carol"}, Column(main.HotspotUserListView, 1))
                ' This box reports its count in DescriptionLabel2, the same label the
                ' active-session count uses.
                Assert.Equal("4", main.DescriptionLabel2.Text)
                Harness.Click(main.CheckBoxOne)
                Assert.Empty(main.HotspotUserListView.Items)
                ' Neither loading nor clearing the list raises a message.
                Assert.Empty(h.Messages)
            End Sub)
    End Sub

    ''' <summary>Opens the add dialog from the user menu, fills it and presses Create.</summary>
    Private Shared Function AddUser(main As App.Forms.MainForm, name As String, server As String, Optional limit As Boolean = False, Optional uptime As Boolean = False) As App.Forms.HotspotUserForm
        ' The dialog's password is always "pw" and its profile "1hour". The function returns the
        ' dialog so callers can tell whether Create closed it: it is disposed on success and stays
        ' open on refusal.
        Harness.Click(main.AddUserMenuItem)
        Dim dialog = Harness.Forms.HotspotUserForm
        dialog.UserTextBox.Text = name
        dialog.PasswordTextBox.Text = "pw"
        dialog.ProfileComboBox.SelectedItem = "1hour"
        dialog.ServerComboBox.Text = server
        If limit Then
            dialog.LimitCheckBox.Checked = True
            dialog.LimitTextBox.Text = "3"
            dialog.LimitUnitComboBox.SelectedItem = "1:00:00"
        End If
        ' The three uptime choices are joined with d, h and m suffixes. For example,
        ' "1d:00:00:00", "02:00:00" and "0:30:00" become "1d:00:00:00d02:00:00h0:30:00m".
        If uptime Then
            dialog.UptimeCheckBox.Checked = True
            dialog.UptimeAmountComboBox.SelectedItem = "1d:00:00:00"
            dialog.UptimeUnitComboBox.SelectedItem = "02:00:00"
            dialog.UptimeScaleComboBox.SelectedItem = "0:30:00"
        End If
        Harness.Click(dialog.SubmitButton)
        Return dialog
    End Function

    <Fact>
    Public Sub AddUserLoadsTheRouterChoicesSendsEachBranchReloadsAndCloses()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Harness.Click(main.AddUserMenuItem)
                Dim first = Harness.Forms.HotspotUserForm
                ' Both choice lists are read from the router when the dialog opens.
                Assert.Equal({"default", "1hour", "1day"}, first.ProfileComboBox.Items.Cast(Of String))
                Assert.Equal({"all", "hotspot1", "hotspot2"}, first.ServerComboBox.Items.Cast(Of String))
                ' Closing without Create must send nothing; the list count at the end counts only
                ' the six submitted users.
                first.Close()
                Assert.True(AddUser(main, "plain", "all").IsDisposed)
                ' A successful create switches the all-users box on, so the reloaded list shows
                ' the new user.
                Assert.True(main.CheckBoxTwo.Checked)
                Assert.Contains("plain", Column(main.HotspotUserListView, 1))
                ' A name that only begins a listed one is new.
                Assert.True(AddUser(main, "ali", "all").IsDisposed)
                AddUser(main, "limitall", "all", limit:=True)
                AddUser(main, "limit1", "hotspot1", limit:=True)
                AddUser(main, "upall", "all", uptime:=True)
                AddUser(main, "up2", "hotspot2", uptime:=True)
                Assert.Empty(h.Messages)
                Const U = "/ip/hotspot/user"
                ' For a plain user the server "all" is sent as given, and the comment field holds
                ' the user name.
                Assert.Equal({"all", "pw", "1hour", "plain", "", ""}, Fields(h, U, "plain", "server", "password", "profile", "comment", "limit-uptime", "shared-users"))
                ' The limit alone is the shared-users count; the three uptime parts are sent as built, with d, h, m.
                Assert.Equal({"", "3", ""}, Fields(h, U, "limitall", "server", "shared-users", "limit-uptime"))
                ' In the limit and uptime branches the server "all" is sent as empty, while a
                ' named server passes through.
                Assert.Equal({"hotspot1", "3"}, Fields(h, U, "limit1", "server", "shared-users"))
                Assert.Equal({"", "1d:00:00:00d02:00:00h0:30:00m", ""}, Fields(h, U, "upall", "server", "limit-uptime", "shared-users"))
                Assert.Equal({"hotspot2"}, Fields(h, U, "up2", "server"))
                ' The list holds 10 rows: the 4 seeded users plus the 6 created here.
                Assert.Equal(10, main.HotspotUserListView.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddUserReportsAFailedConnectionAndStillReloadsAndCloses()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Harness.Click(main.AddUserMenuItem)
                Dim dialog = Harness.Forms.HotspotUserForm
                dialog.UserTextBox.Text = "lost"
                ' The dialog connects using the login form's port at submit time. A port with
                ' nothing listening makes that connection fail.
                Harness.Forms.LoginForm.PortTextBox.Text = CStr(Harness.FreePort())
                Harness.Click(dialog.SubmitButton)
                ' The failure raises exactly one message.
                Assert.Single(h.Messages)
                Assert.DoesNotContain("lost", h.Names("/ip/hotspot/user"))
                Assert.True(dialog.IsDisposed)
                ' Even on failure the dialog closes and the all-users box is on; the list still
                ' shows the four users.
                Assert.True(main.CheckBoxTwo.Checked)
                Assert.Equal(4, main.HotspotUserListView.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub UserMenuJobsOnHiddenCommandsReportTheRefusalAndChangeNothing()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Harness.Click(main.CheckBoxTwo)
                ' Snapshot of each user as name, disabled flag, uptime and bytes-in joined into
                ' one string, to show later that nothing changed.
                Dim before = h.Rows("/ip/hotspot/user").Select(Function(r) r.GetResponseField("name") & r.GetResponseField("disabled") & r.GetResponseField("uptime") & r.GetResponseField("bytes-in")).ToList()
                For Each job In {main.DeleteUserMenuItem, main.EnableUserMenuItem, main.DisableUserMenuItem, main.ResetCounterMenuItem}
                    Pick(main.HotspotUserListView, 1, "alice")
                    Harness.Click(job)
                Next
                Pick(main.HotspotUserListView, 1, "bob")
                Harness.Click(main.ResetButton)
                ' Five messages: one refusal for each of the four menu jobs and one for the reset
                ' button.
                Assert.Equal(5, h.Messages.Count)
                Assert.Equal(before, h.Rows("/ip/hotspot/user").Select(Function(r) r.GetResponseField("name") & r.GetResponseField("disabled") & r.GetResponseField("uptime") & r.GetResponseField("bytes-in")))
                Assert.Equal({"admin", "alice", "bob", "carol"}, Column(main.HotspotUserListView, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub RechargeAddsAndRemovesThePppProfileOfTheSelectedUser()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Harness.Click(main.CheckBoxTwo)
                Pick(main.HotspotUserListView, 1, "bob")
                Harness.Click(main.RechargeMenuItem)
                Dim dialog = Harness.Forms.RechargeForm
                ' The dialog opens with the selected user's name filled in.
                Assert.Equal("bob", dialog.RechargeTextBox.Text)
                ' Submitting with no option ticked only asks for one.
                Harness.Click(dialog.SubmitButton)
                dialog.FirstOptionCheckBox.Checked = True
                ' The first option creates a PPP profile named after the user.
                Harness.Click(dialog.SubmitButton)
                Assert.Contains("bob", h.Names("/ppp/profile"))
                dialog.FirstOptionCheckBox.Checked = False
                dialog.SecondOptionCheckBox.Checked = True
                ' The second option deletes that profile.
                Harness.Click(dialog.SubmitButton)
                Assert.DoesNotContain("bob", h.Names("/ppp/profile"))
                Assert.Equal({"Please Select a pick Option", "Profile Create!", "Profile Deleted!"}, h.Messages)
                ' Carol is removed outside the program so the test can check that closing the
                ' dialog reloads the user list.
                Behind(h, "/ip/hotspot/user/remove", "numbers", "carol")
                Harness.Click(dialog.CloseButton)
                Assert.True(dialog.IsDisposed)
                ' The reload shows carol gone.
                Assert.Equal({"admin", "alice", "bob"}, Column(main.HotspotUserListView, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub UserProfilesListWithCountAndCreateThroughQueueForm()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                ' ActiveListView holds the hotspot user profiles, with the name in column 0.
                Assert.Equal({"default", "1hour", "1day"}, Column(main.ActiveListView, 0))
                Assert.Equal("3", main.HotspotProfileCountLabel.Text)
                Harness.Click(main.CreateProfileMenuItem)
                Dim queue = Harness.Forms.QueueForm
                ' Remote-address choices start with two fixed entries and continue with values
                ' read from the router.
                Assert.Equal({"none", "dhcp", "*1", "*2", "*3", "*4"}, queue.RemoteAddressComboBox.Items.Cast(Of String))
                queue.ParentCheckBox.Checked = True
                ' Parent queues are loaded only once the parent box is checked.
                Assert.Equal({"queue-alice", "queue-lan"}, queue.ParentQueueComboBox.Items.Cast(Of String))
                queue.NameTextBox.Text = "q1"
                queue.ParentQueueComboBox.SelectedItem = "queue-lan"
                queue.RateUpTextBox.Text = "512"
                queue.RateDownTextBox.Text = "1024"
                Harness.Click(queue.CreateButton)
                Assert.True(queue.IsDisposed)
                Harness.Click(main.CreateProfileMenuItem)
                Harness.Forms.QueueForm.NameTextBox.Text = "q2"
                Harness.Click(Harness.Forms.QueueForm.CreateButton)
                Assert.Empty(h.Messages)
                ' The rates are sent with a k suffix as up/down, so 512 and 1024 become
                ' "512k/1024k".
                Assert.Equal({"queue-lan", "512k/1024k"}, Fields(h, "/ip/hotspot/user/profile", "q1", "parent-queue", "rate-limit"))
                ' With the rates left empty the rate limit is still sent as "k/k", and the parent
                ' queue is sent empty.
                Assert.Equal({"", "k/k"}, Fields(h, "/ip/hotspot/user/profile", "q2", "parent-queue", "rate-limit"))
                Assert.Equal({"default", "1hour", "1day", "q1", "q2"}, Column(main.ActiveListView, 0))
                ' The count label follows the reload, going from 3 to 5.
                Assert.Equal("5", main.HotspotProfileCountLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub UserManagerFormCreatesTheProfileWithItsScriptAndWritesThePriceFile()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Harness.Click(main.CreatePricedProfileMenuItem)
                Dim manager = Harness.Forms.UserManagerForm
                Assert.Equal({"queue-alice", "queue-lan"}, manager.ParentComboBox.Items.Cast(Of String))
                ' The on-login script is built from the main form's OnLogin2Box text together with
                ' the dialog's values.
                main.OnLogin2Box.Text = ":log info /100"
                manager.ProfileNameTextBox.Text = "um1"
                manager.SharedTextBox.Text = "2"
                manager.RateUpTextBox.Text = "1"
                manager.UploadComboBox.SelectedItem = "k"
                manager.RateDownTextBox.Text = "4"
                manager.ParentComboBox.SelectedItem = "queue-lan"
                manager.ValidityTextBox.Text = "30"
                manager.ValueComboBox.SelectedItem = "day"
                manager.PriceTextBox.Text = "5000"
                ' The price file is named from the profile name under StartupPath\Temp. It is
                ' deleted first so the read below sees only this run's file; File.Delete does not
                ' throw when the file is absent.
                Dim file = Path.Combine(Harness.StartupPath, "Temp", "um1Profilevchr.txt")
                IO.File.Delete(file)
                ' A failed add shows why and keeps the dialog with its input.
                Harness.Forms.LoginForm.PortTextBox.Text = CStr(Harness.FreePort())
                Harness.Click(manager.CreateButton)
                Assert.Single(h.Messages)
                Assert.False(manager.IsDisposed)
                h.Messages.Clear()
                ' Restoring the real port lets the second Create succeed with the input kept from
                ' the first try.
                Harness.Forms.LoginForm.PortTextBox.Text = CStr(h.Router.Port)
                Harness.Click(manager.CreateButton)
                Assert.True(manager.IsDisposed)
                ' The upload unit is the one chosen ("k") and shared users is passed through as
                ' "2".
                Assert.Equal({"2", "1k/4M", ":log info 30k", "queue-lan"}, Fields(h, "/ip/hotspot/user/profile", "um1", "shared-users", "rate-limit", "on-login", "parent-queue"))
                ' The file's lines are the price, then the validity joined with its unit.
                Assert.Equal({"5000", "30day"}, IO.File.ReadAllLines(file))
                IO.File.Delete(file)
                Assert.Equal({"default", "1hour", "1day", "um1"}, Column(main.ActiveListView, 0))
                Assert.Empty(h.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub UserProfilesDeleteRemovesTheSelectedAndReloads()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                ' Two profiles are selected so one Delete removes both.
                Pick(main.ActiveListView, 0, "1hour", "1day")
                Harness.Click(main.DeleteProfileMenuItem)
                Assert.Empty(h.Messages)
                ' Only "default" remains on the router.
                Assert.Equal({"default"}, h.Names("/ip/hotspot/user/profile"))
                Assert.Equal({"default"}, Column(main.ActiveListView, 0))
                ' The count label drops from 3 to 1.
                Assert.Equal("1", main.HotspotProfileCountLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub EveryAddDialogRefusesANameAlreadyListed()
        Harness.Run(
            Sub(h)
                Dim main = HotspotPage(h)
                Dim hotspotUser = AddUser(main, "alice", "hotspot1")
                ' A refused name leaves the hotspot user dialog open with its input.
                Assert.False(hotspotUser.IsDisposed)
                Harness.Click(main.CreateProfileMenuItem)
                Harness.Forms.QueueForm.NameTextBox.Text = "1day"
                Harness.Click(Harness.Forms.QueueForm.CreateButton)
                Harness.Click(main.CreatePricedProfileMenuItem)
                Harness.Forms.UserManagerForm.ProfileNameTextBox.Text = "1hour"
                Harness.Click(Harness.Forms.UserManagerForm.CreateButton)
                ' The PPP add dialog is reached from the PPP page, so the test switches pages
                ' first.
                Harness.Click(main.PppTabButton)
                Harness.Click(main.AddPppSecretMenuItem)
                Harness.Forms.PppUserForm.UsernameTextBox.Text = "pppuser1"
                Harness.Click(Harness.Forms.PppUserForm.CreateButton)
                ' Each dialog has its own refusal text; they appear in the order the four attempts
                ' were made.
                Assert.Equal({"User already Exist in List.", "Looks like this name profile already in list.", "Already Exists in Mikrotik!", "Item found, useradd terminated!"}, h.Messages)
                ' Nothing was sent: the router's users and profiles are unchanged.
                Assert.Equal({"admin", "alice", "bob", "carol"}, h.Names("/ip/hotspot/user"))
                Assert.Equal({"default", "1hour", "1day"}, h.Names("/ip/hotspot/user/profile"))
            End Sub)
    End Sub
End Class
