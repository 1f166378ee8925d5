' Builds the dialog for adding one hotspot user. On load it fills the profile and server lists
' from the router and seeds the limit and uptime combo boxes. The submit handler checks the name
' against MainForm's list, sends one /ip/hotspot/user/add command and closes the form. Every
' router call shares the one connection field and opens it with LoginForm's host, port, login and
' password, and the FormClosed handler disposes it. The Limit and Uptime check boxes decide which
' optional parameters the add command carries, and their handlers enable or disable each other's
' controls.
Imports tik4net
Imports tik4net.Objects

''' <summary>
''' This form adds a single hotspot user through the RouterOS API with tik4net. It takes its
''' connection settings from LoginForm and refreshes MainForm when done.
''' </summary>
Public Class HotspotUserForm

    ''' <summary>
    ''' A single connection is kept per form instance. Each method that talks to the router opens it
    ''' again with the values currently in LoginForm.
    ''' </summary>
    Dim connection As ITikConnection = ConnectionFactory.CreateConnection(TikConnectionType.Api)

    ''' <summary>
    ''' Puts a starting text that matches none of the items into the box, then appends 31 fixed
    ''' entries. Submit reads the box's Text, so a typed value is sent just like a picked one.
    ''' </summary>
    Private Sub FillUptimeAmounts()
        UptimeAmountComboBox.Text = "30 min "
        UptimeAmountComboBox.Items.Add("02:00:00")
        UptimeAmountComboBox.Items.Add("03:00:00")
        UptimeAmountComboBox.Items.Add("04:00:00")
        UptimeAmountComboBox.Items.Add("05:00:00")
        UptimeAmountComboBox.Items.Add("06:00:00")
        UptimeAmountComboBox.Items.Add("07:00:00")
        UptimeAmountComboBox.Items.Add("08:00:00")
        UptimeAmountComboBox.Items.Add("09:00:00")
        UptimeAmountComboBox.Items.Add("10:00:00")
        UptimeAmountComboBox.Items.Add("0:30:00")
        UptimeAmountComboBox.Items.Add("11:00:00")
        UptimeAmountComboBox.Items.Add("12:00:00")
        UptimeAmountComboBox.Items.Add("2d:00:00:00")
        UptimeAmountComboBox.Items.Add("3d:00:00:00")
        UptimeAmountComboBox.Items.Add("4d:00:00:00")
        UptimeAmountComboBox.Items.Add("5d:00:00:00")
        UptimeAmountComboBox.Items.Add("6d:00:00:00")
        UptimeAmountComboBox.Items.Add("1w:00:00:00")
        UptimeAmountComboBox.Items.Add("1d:00:00:00")
        UptimeAmountComboBox.Items.Add("1-0:00:00")
        UptimeAmountComboBox.Items.Add("1-1:00:00")
        UptimeAmountComboBox.Items.Add("1-2:00:00")
        UptimeAmountComboBox.Items.Add("1-3:00:00")
        UptimeAmountComboBox.Items.Add("1-4:00:00")
        UptimeAmountComboBox.Items.Add("1-5:00:00")
        UptimeAmountComboBox.Items.Add("1-6:00:00")
        UptimeAmountComboBox.Items.Add("1-7:00:00")
        UptimeAmountComboBox.Items.Add("1-8:00:00")
        UptimeAmountComboBox.Items.Add("1-9:00:00")
        UptimeAmountComboBox.Items.Add("1-10:00:00")
        UptimeAmountComboBox.Items.Add("1-11:00:00")
    End Sub

    ''' <summary>
    ''' Same pattern, with the first 24 of those entries. Nothing clears the items first, so calling
    ''' any Fill method a second time would append duplicates.
    ''' </summary>
    Private Sub FillUptimeUnits()
        UptimeUnitComboBox.Text = "30 min "
        UptimeUnitComboBox.Items.Add("02:00:00")
        UptimeUnitComboBox.Items.Add("03:00:00")
        UptimeUnitComboBox.Items.Add("04:00:00")
        UptimeUnitComboBox.Items.Add("05:00:00")
        UptimeUnitComboBox.Items.Add("06:00:00")
        UptimeUnitComboBox.Items.Add("07:00:00")
        UptimeUnitComboBox.Items.Add("08:00:00")
        UptimeUnitComboBox.Items.Add("09:00:00")
        UptimeUnitComboBox.Items.Add("10:00:00")
        UptimeUnitComboBox.Items.Add("0:30:00")
        UptimeUnitComboBox.Items.Add("11:00:00")
        UptimeUnitComboBox.Items.Add("12:00:00")
        UptimeUnitComboBox.Items.Add("2d:00:00:00")
        UptimeUnitComboBox.Items.Add("3d:00:00:00")
        UptimeUnitComboBox.Items.Add("4d:00:00:00")
        UptimeUnitComboBox.Items.Add("5d:00:00:00")
        UptimeUnitComboBox.Items.Add("6d:00:00:00")
        UptimeUnitComboBox.Items.Add("1w:00:00:00")
        UptimeUnitComboBox.Items.Add("1d:00:00:00")
        UptimeUnitComboBox.Items.Add("1-0:00:00")
        UptimeUnitComboBox.Items.Add("1-1:00:00")
        UptimeUnitComboBox.Items.Add("1-2:00:00")
        UptimeUnitComboBox.Items.Add("1-3:00:00")
        UptimeUnitComboBox.Items.Add("1-4:00:00")
    End Sub

    ''' <summary>
    ''' Same starting text and pattern, extended to 60 entries.
    ''' </summary>
    Private Sub FillUptimeScales()
        UptimeScaleComboBox.Text = "30 min "
        UptimeScaleComboBox.Items.Add("02:00:00")
        UptimeScaleComboBox.Items.Add("03:00:00")
        UptimeScaleComboBox.Items.Add("04:00:00")
        UptimeScaleComboBox.Items.Add("05:00:00")
        UptimeScaleComboBox.Items.Add("06:00:00")
        UptimeScaleComboBox.Items.Add("07:00:00")
        UptimeScaleComboBox.Items.Add("08:00:00")
        UptimeScaleComboBox.Items.Add("09:00:00")
        UptimeScaleComboBox.Items.Add("10:00:00")
        UptimeScaleComboBox.Items.Add("0:30:00")
        UptimeScaleComboBox.Items.Add("11:00:00")
        UptimeScaleComboBox.Items.Add("12:00:00")
        UptimeScaleComboBox.Items.Add("2d:00:00:00")
        UptimeScaleComboBox.Items.Add("3d:00:00:00")
        UptimeScaleComboBox.Items.Add("4d:00:00:00")
        UptimeScaleComboBox.Items.Add("5d:00:00:00")
        UptimeScaleComboBox.Items.Add("6d:00:00:00")
        UptimeScaleComboBox.Items.Add("1w:00:00:00")
        UptimeScaleComboBox.Items.Add("1d:00:00:00")
        UptimeScaleComboBox.Items.Add("1-0:00:00")
        UptimeScaleComboBox.Items.Add("1-1:00:00")
        UptimeScaleComboBox.Items.Add("1-2:00:00")
        UptimeScaleComboBox.Items.Add("1-3:00:00")
        UptimeScaleComboBox.Items.Add("1-4:00:00")
        UptimeScaleComboBox.Items.Add("1-5:00:00")
        UptimeScaleComboBox.Items.Add("1-6:00:00")
        UptimeScaleComboBox.Items.Add("1-7:00:00")
        UptimeScaleComboBox.Items.Add("1-8:00:00")
        UptimeScaleComboBox.Items.Add("1-9:00:00")
        UptimeScaleComboBox.Items.Add("1-10:00:00")
        UptimeScaleComboBox.Items.Add("1-11:00:00")
        UptimeScaleComboBox.Items.Add("1-12:00:00")
        UptimeScaleComboBox.Items.Add("1-13:00:00")
        UptimeScaleComboBox.Items.Add("1-14:00:00")
        UptimeScaleComboBox.Items.Add("1-15:00:00")
        UptimeScaleComboBox.Items.Add("1-16:00:00")
        UptimeScaleComboBox.Items.Add("1-17:00:00")
        UptimeScaleComboBox.Items.Add("1-18:00:00")
        UptimeScaleComboBox.Items.Add("1-19:00:00")
        UptimeScaleComboBox.Items.Add("1-20:00:00")
        UptimeScaleComboBox.Items.Add("1-21:00:00")
        UptimeScaleComboBox.Items.Add("1-22:00:00")
        UptimeScaleComboBox.Items.Add("1-23:00:00")
        UptimeScaleComboBox.Items.Add("1-24:00:00")
        UptimeScaleComboBox.Items.Add("1-25:00:00")
        UptimeScaleComboBox.Items.Add("1-26:00:00")
        UptimeScaleComboBox.Items.Add("1-27:00:00")
        UptimeScaleComboBox.Items.Add("1-28:00:00")
        UptimeScaleComboBox.Items.Add("1-29:00:00")
        UptimeScaleComboBox.Items.Add("1-30:00:00")
        UptimeScaleComboBox.Items.Add("1-31:00:00")
        UptimeScaleComboBox.Items.Add("1-32:00:00")
        UptimeScaleComboBox.Items.Add("1-33:00:00")
        UptimeScaleComboBox.Items.Add("1-34:00:00")
        UptimeScaleComboBox.Items.Add("1-35:00:00")
        UptimeScaleComboBox.Items.Add("1-36:00:00")
        UptimeScaleComboBox.Items.Add("1-37:00:00")
        UptimeScaleComboBox.Items.Add("1-38:00:00")
        UptimeScaleComboBox.Items.Add("1-39:00:00")
        UptimeScaleComboBox.Items.Add("1-40:00:00")
    End Sub

    ''' <summary>
    ''' Seeds the static choices and disables the limit inputs until LimitCheckBox is checked, then
    ''' fetches profiles and servers. "all" is added ahead of the router's servers and is also the
    ''' default text.
    ''' </summary>
    Private Sub HotspotUserForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LimitUnitComboBox.Text = "Unlimited"
        ' Three limit choices. Submit rewrites the two short forms, 0:30:00 and 1:00:00, to
        ' 00:30:00 and 01:00:00.
        LimitUnitComboBox.Items.Add("00:30:00")
        LimitUnitComboBox.Items.Add("0:30:00")
        LimitUnitComboBox.Items.Add("1:00:00")
        ' The profile list is emptied before LoadProfiles fills it, so it holds only the names
        ' returned by the router.
        ProfileComboBox.Items.Clear()
        ServerComboBox.Text = "all"
        ServerComboBox.Items.Add("all")
        LimitTextBox.Enabled = False
        LimitUnitComboBox.Enabled = False

        ' Each of these calls opens the connection on its own. A failure in one, such as a
        ' non-numeric port, shows a message box without stopping the other call or the combo fills
        ' below.
        LoadProfiles()
        LoadServers()
        FillUptimeAmounts()
        FillUptimeUnits()
        FillUptimeScales()
    End Sub

    Private Sub LoadServers()
        Try
            ' CInt throws on a port text that is not a whole number. That lands in the Catch and
            ' leaves the server list holding only "all".
            connection.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)
            ' The print command returns one sentence per hotspot server, and only its name field
            ' is kept.
            Dim serverCommand As ITikCommand = connection.CreateCommand("/ip/hotspot/print")
            Dim servers As IEnumerable(Of ITikReSentence) = serverCommand.ExecuteList()
            For Each server As ITikReSentence In servers
                ServerComboBox.Items.Add(server.GetResponseField("name"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadProfiles()
        Try
            connection.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)
            ' LoadList maps each returned profile to a HotspotUserProfile object, and only Name is
            ' read. On failure the profile list stays empty after the Clear in Load.
            Dim UserProfiles As IEnumerable(Of tik4net.Objects.Ip.Hotspot.HotspotUserProfile) = connection.LoadList(Of tik4net.Objects.Ip.Hotspot.HotspotUserProfile)()
            For Each UserProfile As tik4net.Objects.Ip.Hotspot.HotspotUserProfile In UserProfiles
                Me.ProfileComboBox.Items.Add(UserProfile.Name)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UptimeOptions_CheckedChanged(sender As Object, e As EventArgs)
        If UptimeCheckBox.Checked Then
            UptimeAmountComboBox.Enabled = True
            UptimeUnitComboBox.Enabled = True
            UptimeScaleComboBox.Enabled = True
            LimitCheckBox.Enabled = True
            LimitTextBox.Enabled = True
            LimitUnitComboBox.Enabled = True
        Else
            UptimeAmountComboBox.Enabled = False
            UptimeUnitComboBox.Enabled = False
            UptimeScaleComboBox.Enabled = False
            LimitCheckBox.Enabled = False
        End If
    End Sub

    Private Sub LimitOptions_CheckedChanged(sender As Object, e As EventArgs)
        If LimitCheckBox.Checked Then
            UptimeCheckBox.Enabled = True
            LimitTextBox.Enabled = True
            LimitUnitComboBox.Enabled = True
        Else
            LimitTextBox.Enabled = False
            LimitUnitComboBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Validates the name, normalizes the limit unit text, sends one add command, refreshes
    ''' MainForm and closes. The form closes even when the add failed, after showing the error
    ''' message.
    ''' </summary>
    Private Sub SubmitButton_Click(sender As Object, e As EventArgs) Handles SubmitButton.Click
        ' Refreshes MainForm's list first, so the duplicate search below sees its latest contents.
        MainForm.RefreshHotspotUserList()
        Dim user As String = UserTextBox.Text
        ' FindItemWithText matches whole texts and also looks at sub-items. Entering "guest1" is
        ' not refused when only "guest10" exists, but any text equal to a value in another column
        ' is.
        Dim result As ListViewItem = MainForm.HotspotUserListView.FindItemWithText(user, True, 0, False)
        If Not result Is Nothing Then
            MessageBox.Show("User already Exist in List.")
            Return
        End If

        ' Example: a picked 1:00:00 becomes 01:00:00 and 0:30:00 becomes 00:30:00. The value
        ' 00:30:00 and any other text, including Unlimited, is left as it is.
        If (LimitUnitComboBox.Text = "00:30:00") Then
            LimitUnitComboBox.Text = "00:30:00"
        ElseIf (LimitUnitComboBox.Text = "0:30:00") Then
            LimitUnitComboBox.Text = "00:30:00"
        ElseIf (LimitUnitComboBox.Text = "1:00:00") Then
            LimitUnitComboBox.Text = "01:00:00"
        End If

        Try
            ' The port text is converted again here, so an invalid port reaches the Catch and no
            ' user is added.
            connection.Open(LoginForm.HostTextBox.Text, CInt(LoginForm.PortTextBox.Text), LoginForm.LoginTextBox.Text, LoginForm.PasswordTextBox.Text)
            ' The Limit branch is tested first. When both boxes are checked, only shared-users is
            ' sent and the uptime values are not used.
            If LimitCheckBox.Checked = True Then
                ' Choosing "all" leaves out the server parameter entirely instead of sending the
                ' word all.
                If (ServerComboBox.Text = "all") Then
                    ' shared-users is the limit text alone.
                    Dim command As ITikCommand = connection.CreateCommandAndParameters("/ip/hotspot/user/add", "comment", UserTextBox.Text, "name", UserTextBox.Text, "password", PasswordTextBox.Text, "profile", ProfileComboBox.Text, "shared-users", LimitTextBox.Text)
                    ' ExecuteScalar returns the router's reply to the add, which is only written
                    ' to the console.
                    Console.WriteLine(command.ExecuteScalar())
                Else
                    Dim command As ITikCommand = connection.CreateCommandAndParameters("/ip/hotspot/user/add", "comment", UserTextBox.Text, "name", UserTextBox.Text, "password", PasswordTextBox.Text, "profile", ProfileComboBox.Text, "shared-users", LimitTextBox.Text, "server", ServerComboBox.Text)
                    Console.WriteLine(command.ExecuteScalar())
                End If

            ElseIf UptimeCheckBox.Checked = True Then
                If (ServerComboBox.Text = "all") Then
                    ' limit-uptime is the three box texts joined with d, h and m. For example, 1,
                    ' 2 and 30 give 1d2h30m.
                    Dim command As ITikCommand = connection.CreateCommandAndParameters("/ip/hotspot/user/add", "comment", UserTextBox.Text, "name", UserTextBox.Text, "password", PasswordTextBox.Text, "profile", ProfileComboBox.Text, "limit-uptime", UptimeAmountComboBox.Text & "d" & UptimeUnitComboBox.Text & "h" & UptimeScaleComboBox.Text & "m")
                    Console.WriteLine(command.ExecuteScalar())
                Else
                    Dim command As ITikCommand = connection.CreateCommandAndParameters("/ip/hotspot/user/add", "comment", UserTextBox.Text, "name", UserTextBox.Text, "password", PasswordTextBox.Text, "profile", ProfileComboBox.Text, "limit-uptime", UptimeAmountComboBox.Text & "d" & UptimeUnitComboBox.Text & "h" & UptimeScaleComboBox.Text & "m", "server", ServerComboBox.Text)
                    Console.WriteLine(command.ExecuteScalar())
                End If

            Else
                ' With neither box checked, the server parameter is passed even when its text is
                ' "all", and the reply is not kept.
                connection.CreateCommandAndParameters("/ip/hotspot/user/add", "comment", UserTextBox.Text, "name", UserTextBox.Text, "password", PasswordTextBox.Text, "profile", ProfileComboBox.Text, "server", ServerComboBox.Text).ExecuteScalar()
            End If

        Catch ex As Exception
            ' Errors are only shown, and execution falls through to the refresh and Close below.
            MsgBox(ex.Message)
        End Try

        ' When CheckBoxTwo is already checked, the list is refreshed directly. Otherwise the box
        ' is checked instead, and no direct refresh call is made here.
        If MainForm.CheckBoxTwo.Checked Then
            MainForm.RefreshHotspotUserList()
        Else
            MainForm.CheckBoxTwo.Checked = True
        End If

        ' Closing raises FormClosed, which disposes the connection.
        Me.Close()
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub HotspotUserForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Ties the connection's lifetime to this form. The field initializer gives each new
        ' HotspotUserForm its own connection.
        connection.Dispose()
    End Sub

    ''' <summary>
    ''' Turns the three uptime boxes and LimitCheckBox on or off together, so with Uptime unchecked
    ''' the Limit option cannot be changed.
    ''' </summary>
    Private Sub UptimeCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles UptimeCheckBox.CheckedChanged
        If UptimeCheckBox.Checked Then
            UptimeAmountComboBox.Enabled = True
            UptimeUnitComboBox.Enabled = True
            UptimeScaleComboBox.Enabled = True
            LimitCheckBox.Enabled = True
        Else
            UptimeAmountComboBox.Enabled = False
            UptimeUnitComboBox.Enabled = False
            UptimeScaleComboBox.Enabled = False
            LimitCheckBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the uptime handler. Unchecking Limit disables its two inputs and also disables
    ''' UptimeCheckBox, so each of the two boxes gates the other.
    ''' </summary>
    Private Sub LimitCheckBox_CheckedChanged(sender As Object, e As EventArgs) Handles LimitCheckBox.CheckedChanged
        If LimitCheckBox.Checked Then
            LimitTextBox.Enabled = True
            LimitUnitComboBox.Enabled = True
            UptimeCheckBox.Enabled = True
        Else
            LimitTextBox.Enabled = False
            LimitUnitComboBox.Enabled = False
            UptimeCheckBox.Enabled = False
        End If
    End Sub
End Class
