' Stand-in for the router (a device that can't be had here), not a real router.
' Serves the RouterOS API on 127.0.0.1; each client connection runs on its own thread.

Public Class RouterServer

    Private ReadOnly _user As String
    Private ReadOnly _password As String
    Private ReadOnly _tables As RouterTables
    Private ReadOnly _clients As New List(Of TcpClient)
    Private _listener As TcpListener
    Private _clientCount As Integer

    ' Where each received command is logged, one line each; Nothing for silence.
    Public Property Log As TextWriter = Console.Out

    Public Sub New(user As String, password As String, seedPath As String)
        _user = user
        _password = password
        _tables = New RouterTables(seedPath)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(_listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ' Port 0 picks a free port; read it back from Port.
    Public Sub Start(port As Integer)
        _listener = New TcpListener(IPAddress.Loopback, port)
        _listener.Start()
        Dim acceptThread As New Thread(AddressOf AcceptLoop) With {.IsBackground = True, .Name = "RouterStub accept"}
        acceptThread.Start()
    End Sub

    Public Sub [Stop]()
        _listener.Stop()
        SyncLock _clients
            For Each client In _clients
                client.Close()
            Next
            _clients.Clear()
        End SyncLock
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim client = _listener.AcceptTcpClient()
                SyncLock _clients
                    _clients.Add(client)
                End SyncLock
                Dim number = Interlocked.Increment(_clientCount)
                Dim session As New Thread(Sub() Serve(client, number)) With {.IsBackground = True, .Name = "RouterStub client " & number}
                session.Start()
            Loop
        Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
            ' Listener stopped.
        End Try
    End Sub

    Private Sub Serve(client As TcpClient, number As Integer)
        Try
            Dim wire As New ApiWire(client.GetStream())
            Dim loggedIn = False
            Do
                Dim words = wire.ReadSentence()
                If words Is Nothing Then Exit Do
                If words.Count = 0 Then Continue Do
                WriteLog(number, words)
                Dim request As New ApiRequest(words)
                If request.Command = "/login" Then
                    If request.Attribute("name") = _user AndAlso request.Attribute("password") = _password Then
                        loggedIn = True
                        request.Reply(wire, "!done")
                    Else
                        request.Trap(wire, "invalid user name or password (6)")
                    End If
                ElseIf Not loggedIn Then
                    wire.WriteSentence({"!fatal", "not logged in"})
                    Exit Do
                ElseIf request.Command = "/quit" Then
                    wire.WriteSentence({"!fatal", "session terminated on request"})
                    Exit Do
                Else
                    SyncLock _tables
                        Execute(request, wire)
                    End SyncLock
                End If
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is SocketException
            ' Client went away or the server was stopped.
        Finally
            client.Close()
            SyncLock _clients
                _clients.Remove(client)
            End SyncLock
        End Try
    End Sub

    ' Runs one command against the tables; the caller holds the lock.
    Private Sub Execute(request As ApiRequest, wire As ApiWire)
        ' A root-level command such as /cancel has an empty Menu and so gets this trap here,
        ' whereas RouterOS accepts /cancel, optionally with =tag=, to stop a running command.
        Dim table = If(request.Menu = "", Nothing, _tables.GetTable(request.Menu))
        If table Is Nothing Then
            request.Trap(wire, "no such command prefix")
            Return
        End If
        Select Case request.Verb
            Case "add"
                Dim row As New RouterRow With {.Id = table.NewId()}
                For Each pair In request.Attributes.Where(Function(a) a.Key <> ".id")
                    row.SetValue(pair.Key, pair.Value)
                Next
                table.Rows.Add(row)
                request.Reply(wire, "!done", "=ret=" & row.Id)
            Case "set", "enable", "disable", "remove"
                Dim target = request.Attribute(".id")
                If target = "" Then target = request.Attribute("numbers")
                Dim rows As New List(Of RouterRow)
                For Each item In target.Split(","c).Select(Function(s) s.Trim())
                    Dim found = table.Find(item)
                    If item = "" OrElse found.Count = 0 Then
                        request.Trap(wire, "no such item")
                        Return
                    End If
                    rows.AddRange(found)
                Next
                For Each row In rows.Distinct()
                    Select Case request.Verb
                        Case "remove" : table.Rows.Remove(row)
                        Case "enable" : row.SetValue("disabled", "false")
                        Case "disable" : row.SetValue("disabled", "true")
                        Case Else
                            For Each pair In request.Attributes.Where(Function(a) a.Key <> ".id" AndAlso a.Key <> "numbers")
                                row.SetValue(pair.Key, pair.Value)
                            Next
                    End Select
                Next
                request.Reply(wire, "!done")
            Case Else
                ' print, and any other verb (monitor, monitor-traffic, ...) answers the rows like print.
                For Each row In table.Rows.Where(Function(r) request.Filters.All(Function(f) r.GetValue(f.Key) = f.Value))
                    ' Every field of the row is sent here, whereas RouterOS honours a =.proplist=
                    ' attribute and returns only the fields it lists.
                    request.Reply(wire, {"!re"}.Concat(row.Words()).ToArray())
                Next
                request.Reply(wire, "!done")
        End Select
    End Sub

    Private Sub WriteLog(number As Integer, words As List(Of String))
        If Log Is Nothing Then Return
        Dim shown = words.Select(Function(w) If(w.StartsWith("=password="), "=password=***", w))
        Log.WriteLine("[" & number & "] " & String.Join(" ", shown))
        Log.Flush()
    End Sub

End Class

' One received sentence split into command path, menu, verb, attribute words (=k=v), filter words (?k=v) and .tag.
Public Class ApiRequest

    Public ReadOnly Command As String
    Public ReadOnly Menu As String
    Public ReadOnly Verb As String
    Public ReadOnly Attributes As New List(Of KeyValuePair(Of String, String))
    Public ReadOnly Filters As New List(Of KeyValuePair(Of String, String))
    Public ReadOnly Tag As String

    Public Sub New(words As List(Of String))
        Command = words(0)
        Dim slash = Command.LastIndexOf("/"c)
        Menu = If(slash > 0, Command.Substring(0, slash), "")
        Verb = Command.Substring(slash + 1)
        For Each word In words.Skip(1)
            If word.StartsWith("=") Then
                Attributes.Add(Split(word.Substring(1)))
            ElseIf word.StartsWith("?") Then
                Filters.Add(Split(word.Substring(1)))
            ElseIf word.StartsWith(".tag=") Then
                Tag = word.Substring(5)
            End If
        Next
    End Sub

    ' Value of an attribute word, or "" when absent.
    Public Function Attribute(key As String) As String
        Return If(Attributes.Where(Function(a) a.Key = key).Select(Function(a) a.Value).FirstOrDefault(), "")
    End Function

    ' Writes one reply sentence, echoing the request's .tag when it had one.
    Public Sub Reply(wire As ApiWire, ParamArray words As String())
        ' The tag goes back as an =.tag=<tag> attribute word here, whereas RouterOS returns it as
        ' a .tag=<tag> word without the leading equals sign.
        wire.WriteSentence(If(Tag Is Nothing, words, words.Concat({"=.tag=" & Tag})))
    End Sub

    Public Sub Trap(wire As ApiWire, message As String)
        Reply(wire, "!trap", "=message=" & message)
        Reply(wire, "!done")
    End Sub

    Private Shared Function Split(text As String) As KeyValuePair(Of String, String)
        Dim eq = text.IndexOf("="c)
        If eq < 0 Then Return New KeyValuePair(Of String, String)(text, "")
        Return New KeyValuePair(Of String, String)(text.Substring(0, eq), text.Substring(eq + 1))
    End Function

End Class
