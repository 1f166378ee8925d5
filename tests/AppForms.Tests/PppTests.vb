Imports System.Drawing
''' <summary>The PPP page (sidebar "PPP") and its add dialog, against the router stand-in.</summary>
Public Class PppTests

    ''' <summary>
    ''' Each PPP test starts logged in on the PPP page with the login message cleared, so message
    ''' counts cover only the test's steps.
    ''' </summary>
    Private Shared Function PppPage(h As Harness) As App.Forms.MainForm
        Dim main = h.LogIn()
        Harness.Click(main.PppTabButton)
        h.Messages.Clear()
        Return main
    End Function

    <Fact>
    Public Sub ActiveConnectionsListWithCountAndKickReloadsWithItsMessage()
        Harness.Run(
            Sub(h)
                Dim main = PppPage(h)
                ' The sidebar button brings the PPP tab to the front.
                Assert.Same(main.PppTab, main.MainTabs.SelectedTab)
                Assert.Equal({"pppuser1", "pppuser2"}, Column(main.PppActiveListView, 1))
                ' DateLabel2 holds the active-connection count, here 2.
                Assert.Equal("2", main.DateLabel2.Text)
                ' Kick's command path is a hidden string: the router refuses it, the user sees why, the list reloads.
                Pick(main.PppActiveListView, 1, "pppuser2")
                Harness.Click(main.KickPppMenuItem)
                ' Exactly one message, the refusal.
                Assert.Single(h.Messages)
                ' The router still has both connections.
                Assert.Equal(2, h.Rows("/ppp/active").Count)
                ' The reloaded list still shows both names.
                Assert.Equal({"pppuser1", "pppuser2"}, Column(main.PppActiveListView, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub SecretsListDisabledInRedDeleteRemovesTheSelectedAndARouterErrorIsShown()
        Harness.Run(
            Sub(h)
                Dim main = PppPage(h)
                Assert.Equal({"pppuser1", "pppuser2", "pppold"}, Column(main.DetailsListView, 1))
                ' Only pppold, the disabled secret, is drawn in red.
                Assert.Equal({"pppold"}, main.DetailsListView.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor = Color.Red).Select(Function(i) i.SubItems(1).Text))
                ' AverageLabel2 holds the secret count.
                Assert.Equal("3", main.AverageLabel2.Text)
                ' Enable and Disable send hidden command paths: each is refused with a message and nothing changes.
                For Each job In {main.EnablePppSecretMenuItem, main.DisablePppSecretMenuItem}
                    ' The same two secrets are picked again before each job, since a reload clears
                    ' the selection.
                    Pick(main.DetailsListView, 1, "pppold", "pppuser1")
                    Harness.Click(job)
                Next
                Assert.Equal(2, h.Messages.Count)
                ' The disabled flags stay in router order: pppuser1 and pppuser2 enabled, pppold
                ' disabled.
                Assert.Equal({"false", "false", "true"}, h.Rows("/ppp/secret").Select(Function(r) r.GetResponseField("disabled")))
                Pick(main.DetailsListView, 1, "pppuser2", "pppold")
                ' Both selected secrets are removed in one Delete.
                Harness.Click(main.DeletePppSecretMenuItem)
                Assert.Equal({"pppuser1"}, h.Names("/ppp/secret"))
                Assert.Equal({"pppuser1"}, Column(main.DetailsListView, 1))
                ' The count label follows the reload, going from 3 to 1.
                Assert.Equal("1", main.AverageLabel2.Text)
                ' Someone else removed it meanwhile: the router's refusal reaches the user and the list catches up.
                Pick(main.DetailsListView, 1, "pppuser1")
                ' The call is qualified with the module name; it removes pppuser1 on the router
                ' while it is still listed and selected.
                ListSteps.Behind(h, "/ppp/secret/remove", "numbers", "pppuser1")
                Harness.Click(main.DeletePppSecretMenuItem)
                ' The message is the router's own error text.
                Assert.Equal("no such item", h.Messages.Last())
                ' The reload after the error shows the list now empty.
                Assert.Empty(main.DetailsListView.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddLoadsTheChoicesSendsThePppSecretAndReloadsTheSecretList()
        Harness.Run(
            Sub(h)
                Dim main = PppPage(h)
                Harness.Click(main.AddPppSecretMenuItem)
                Dim dialog = Harness.Forms.PppUserForm
                ' The dialog offers two of the four profiles the profile page lists.
                Assert.Equal({"10mbps", "20mbps"}, dialog.ProfileComboBox.Items.Cast(Of String))
                Assert.Equal({"any", "vpn", "async", "l2tp", "pppoe", "pptp"}, dialog.ServiceComboBox.Items.Cast(Of String))
                ' A name that only begins a listed secret is new.
                dialog.UsernameTextBox.Text = "pppuser"
                dialog.PasswordTextBox.Text = "pw"
                dialog.ProfileComboBox.SelectedItem = "20mbps"
                dialog.ServiceComboBox.SelectedItem = "pppoe"
                Harness.Click(dialog.CreateButton)
                Assert.True(dialog.IsDisposed)
                ' The secret is stored with the chosen password, profile and service.
                Assert.Equal({"pw", "20mbps", "pppoe"}, Fields(h, "/ppp/secret", "pppuser", "password", "profile", "service"))
                ' Adding a PPP secret creates no hotspot user.
                Assert.DoesNotContain("pppuser", h.Names("/ip/hotspot/user"))
                ' The secret list reloads with the new name.
                Assert.Contains("pppuser", Column(main.DetailsListView, 1))
                Assert.Empty(h.Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddDialogShowsAFailedConnectionAndStillOffersTheServices()
        Harness.Run(
            Sub(h)
                Dim main = PppPage(h)
                ' The dialog connects through the login form's port when it opens, so a port with
                ' nothing listening makes loading fail.
                Harness.Forms.LoginForm.PortTextBox.Text = CStr(Harness.FreePort())
                Harness.Click(main.AddPppSecretMenuItem)
                ' The failed load raises exactly one message.
                Assert.Single(h.Messages)
                ' The dialog stays open after the failure.
                Assert.True(Harness.Forms.PppUserForm.Visible)
                ' All six services are still offered.
                Assert.Equal(6, Harness.Forms.PppUserForm.ServiceComboBox.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfilesListWithCountAndDeleteRemovesTheSelected()
        Harness.Run(
            Sub(h)
                Dim main = PppPage(h)
                ' ItemsListView holds the PPP profiles, with the name in column 0.
                Assert.Equal({"default", "default-encryption", "10mbps", "20mbps"}, Column(main.ItemsListView, 0))
                Assert.Equal("4", main.PppProfileCountLabel.Text)
                ' The third row's first four cells show its name followed by three router fields
                ' as stored.
                Assert.Equal({"10mbps", "192.0.2.1", "ppp-pool", "10M/10M"}, main.ItemsListView.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(4).Select(Function(s) s.Text))
                Pick(main.ItemsListView, 0, "10mbps", "20mbps")
                ' Both selected profiles are removed in one Delete, with no message.
                Harness.Click(main.DeletePppProfileMenuItem)
                Assert.Empty(h.Messages)
                Assert.Equal({"default", "default-encryption"}, h.Names("/ppp/profile"))
                Assert.Equal({"default", "default-encryption"}, Column(main.ItemsListView, 0))
                ' The count label drops from 4 to 2.
                Assert.Equal("2", main.PppProfileCountLabel.Text)
            End Sub)
    End Sub
End Class
