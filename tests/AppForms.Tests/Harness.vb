Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports tik4net

''' <summary>
''' What every test needs: the router stand-in on a free port, the web stand-in, the program's
''' settings pointed at both, a UI thread of its own (so My.Forms starts fresh), and an answer to
''' each message box, whose text is kept in Messages.
''' </summary>
Public Class Harness
    Public Const Password As String = "secret"
    Public ReadOnly Router As RouterStub.RouterServer
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The answer given to a message box that asks Yes or No.</summary>
    Public YesNoAnswer As DialogResult = DialogResult.Yes
    Private Shared _webPort As Integer

    Public Shared ReadOnly Property Stubs As String
        Get
            Dim dir = Environment.GetEnvironmentVariable("STUBS")
            If Not String.IsNullOrEmpty(dir) Then Return dir
            dir = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(dir, "stubs"))
                dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
            Loop
            Return Path.Combine(dir, "stubs")
        End Get
    End Property

    Friend Shared ReadOnly Property Settings As App.Forms.My.MySettings
        Get
            Return App.Forms.My.MySettings.Default
        End Get
    End Property

    Friend Shared ReadOnly Property Forms As App.Forms.My.MyProject.MyForms
        Get
            Return App.Forms.My.MyProject.Forms
        End Get
    End Property

    Public Shared ReadOnly Property StartupPath As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    Public Sub New()
        Router = New RouterStub.RouterServer("admin", Password, Path.Combine(Stubs, "RouterStub", "seed.txt"))
        Router.Log = Nothing
        Router.Start(0)
        StartWebServer()
        Settings("VersionUrl") = "http://127.0.0.1:" & _webPort & "/versi.html"
        Settings("RemoteTextUrl") = "http://127.0.0.1:" & _webPort & "/remote.txt"
        Settings.IpMikrotik = "127.0.0.1"
        Settings.Port = CStr(Router.Port)
        Settings.UserMikrotik = "admin"
        Settings.PassMikrotik = Password
        Settings.NamaOutlet = ""
    End Sub

    Private Shared Sub StartWebServer()
        If _webPort <> 0 Then Return
        _webPort = FreePort()
        ' The runner is the program here, so the version file names the runner's version.
        Dim webDir = Path.Combine(Path.GetTempPath(), "appforms-web")
        Directory.CreateDirectory(webDir)
        File.Copy(Path.Combine(Stubs, "web", "remote.txt"), Path.Combine(webDir, "remote.txt"), True)
        File.WriteAllText(Path.Combine(webDir, "versi.html"), "Versi" & Application.ProductVersion)
        Dim web = Process.Start(New ProcessStartInfo("python3", "-m http.server " & _webPort & " --bind 127.0.0.1 --directory """ & webDir & """") With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() web.Kill()
        For i = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", _webPort)
                End Using
                Return
            Catch ex As SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Shared Function FreePort() As Integer
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Runs the test body on a new STA thread with a timer that answers message boxes, then stops
    ''' the router and closes the thread's forms. An exception in the body fails the test.
    ''' </summary>
    Public Shared Sub Run(body As Action(Of Harness))
        Dim failure As Exception = Nothing
        Dim worker As New Thread(
            Sub()
                Dim h As New Harness()
                Dim answerer As New System.Windows.Forms.Timer() With {.Interval = 50}
                AddHandler answerer.Tick, Sub() h.AnswerMessageBoxes()
                answerer.Start()
                Try
                    body(h)
                Catch ex As Exception
                    failure = ex
                Finally
                    answerer.Stop()
                    For Each form In Application.OpenForms.Cast(Of Form).ToList()
                        form.Dispose()
                    Next
                    h.Router.Stop()
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub AnswerMessageBoxes()
        For Each form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
            Messages.Add(CStr(text))
            Dim asksYesNo = form.Controls.OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes")
            form.DialogResult = If(asksYesNo, YesNoAnswer, DialogResult.OK)
        Next
    End Sub

    ''' <summary>Raises a control's or menu item's Click as a user's click does.</summary>
    Public Shared Sub Click(target As Object)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Calls a control's protected On... method, which raises its event.</summary>
    Public Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Lets the thread's timers and queued events run for a while.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Logs in through the login window as a user does and returns the main window.</summary>
    Public Function LogIn() As App.Forms.MainForm
        Forms.LoginForm.Show()
        Click(Forms.LoginForm.ConnectButton)
        Return Forms.MainForm
    End Function

    ''' <summary>Reads a router table over the API, as the program's own client does.</summary>
    Public Function Rows(menu As String) As List(Of ITikReSentence)
        Using connection = Connect()
            Return connection.CreateCommand(menu & "/print").ExecuteList().ToList()
        End Using
    End Function

    ''' <summary>A connection of the test's own to the router stand-in, opened as admin.</summary>
    Public Function Connect() As ITikConnection
        Dim connection = ConnectionFactory.CreateConnection(TikConnectionType.Api)
        connection.Open("127.0.0.1", Router.Port, "admin", Password)
        Return connection
    End Function

    Public Function Names(menu As String) As List(Of String)
        Return Rows(menu).Select(Function(r) r.GetResponseField("name")).ToList()
    End Function
End Class
