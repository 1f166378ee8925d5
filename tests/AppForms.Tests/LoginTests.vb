''' <summary>Logging in, opening the main window and closing it.</summary>
Public Class LoginTests

    <Fact>
    Public Sub LoginWindowShowsTheSavedSettingsAndTheVersionCheckSaysNothing()
        Harness.Run(
            Sub(h)
                ' The window is filled from the saved settings when it is shown.
                Harness.Forms.LoginForm.Show()
                Assert.Equal("127.0.0.1", Harness.Forms.LoginForm.HostTextBox.Text)
                Assert.Equal("admin", Harness.Forms.LoginForm.LoginTextBox.Text)
                Assert.Equal(Harness.Password, Harness.Forms.LoginForm.PasswordTextBox.Text)
                Assert.Equal(CStr(h.Router.Port), Harness.Forms.LoginForm.PortTextBox.Text)
                ' Loading the window raises no message.
                Assert.Empty(h.Messages)
                ' The header with the exit button sits above the login panel, inside the borderless window.
                Dim login = Harness.Forms.LoginForm
                ' The footer panel starts at the very top of the client area.
                Assert.Equal(0, login.FooterPanel.Top)
                ' The login panel lies below the footer panel and ends within the window's client
                ' height.
                Assert.True(login.LoginPanel.Top >= login.FooterPanel.Bottom AndAlso login.LoginPanel.Bottom <= login.ClientSize.Height)
            End Sub)
    End Sub

    <Fact>
    Public Sub GoodLoginOpensTheMainWindowWithTheRouterIdentity()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                ' A good login raises exactly one message, this one.
                Assert.Equal({"BERHASIL"}, h.Messages)
                ' The login window is hidden rather than closed.
                Assert.False(Harness.Forms.LoginForm.Visible)
                Assert.True(main.Visible)
                ' The footer shows the user, host and port followed by the router's identity.
                Assert.Equal("admin@127.0.0.1 Port: " & h.Router.Port & " MikroTik-Stub", main.FooterLabel.Text)
                ' The remote text was fetched into the main window.
                Assert.Contains("Remote text", main.RemoteTextBox.Text)
                ' A successful connect appends a line to log.txt in the startup folder.
                Assert.EndsWith(": Connected", File.ReadAllLines(Path.Combine(Harness.StartupPath, "log.txt")).Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreachableRemoteTextOnlyShowsItsErrorAndTheMainWindowLoads()
        Harness.Run(
            Sub(h)
                ' Pointing the remote text at a port with nothing listening makes the fetch fail.
                Harness.Settings("RemoteTextUrl") = "http://127.0.0.1:" & Harness.FreePort() & "/remote.txt"
                Harness.Settings.NamaOutlet = "Outlet C"
                Dim main = h.LogIn()
                ' The failed fetch adds a second message after the success message, and the main
                ' window still opens.
                Assert.Equal(2, h.Messages.Count)
                Assert.Equal("BERHASIL", h.Messages(0))
                Assert.True(main.Visible)
                ' The outlet box is filled from the saved settings.
                Assert.Equal("Outlet C", main.OutletNameBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrNoRouterKeepsTheLoginWindow()
        Harness.Run(
            Sub(h)
                ' The first attempt fails on the password; the second, on the free port, fails
                ' because no router is listening.
                Harness.Settings.PassMikrotik = "wrong"
                Harness.Forms.LoginForm.Show()
                Harness.Click(Harness.Forms.LoginForm.ConnectButton)
                Harness.Forms.LoginForm.PortTextBox.Text = CStr(Harness.FreePort())
                Harness.Click(Harness.Forms.LoginForm.ConnectButton)
                ' Both failures show the same message.
                Assert.Equal({"CEK SETTING MIKROTIK", "CEK SETTING MIKROTIK"}, h.Messages)
                Assert.True(Harness.Forms.LoginForm.Visible)
                ' No main window is created for either attempt.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is App.Forms.MainForm)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowSavesTheSettingsAndEndsTheProgram()
        Harness.Run(
            Sub(h)
                Dim main = h.LogIn()
                Dim closeLog = Path.Combine(Harness.StartupPath, "Log", "LogClose.txt")
                ' The log's prior length, or 0 if the file does not exist yet, lets the test see
                ' that closing appended to it.
                Dim before = If(File.Exists(closeLog), File.ReadAllText(closeLog).Length, 0)
                ' On exit the settings are taken from the login form's text box and the main
                ' window's outlet box.
                Harness.Forms.LoginForm.LoginTextBox.Text = "operator"
                main.OutletNameBox.Text = "Outlet A"
                Dim loginClosed = False
                ' The flag records that closing the main window also closes the hidden login
                ' window.
                AddHandler Harness.Forms.LoginForm.FormClosed, Sub() loginClosed = True
                Harness.Click(main.ExitButton)
                Assert.Equal("operator", Harness.Settings.UserMikrotik)
                Assert.Equal("Outlet A", Harness.Settings.NamaOutlet)
                Assert.Equal(CStr(h.Router.Port), Harness.Settings.Port)
                Assert.True(File.ReadAllText(closeLog).Length > before, "close time")
                Assert.True(main.IsDisposed, "main")
                Assert.True(loginClosed, "login")
            End Sub)
    End Sub
End Class
