' Stand-in for the router (a device that can't be had here), not a real router.
' Entry point: RouterStub <port> <user> <password> <seedfile>

Module Program

    Function Main(args As String()) As Integer
        If args.Length <> 4 Then
            Console.Error.WriteLine("usage: RouterStub <port> <user> <password> <seedfile>")
            Return 2
        End If
        Dim server As New RouterServer(args(1), args(2), args(3))
        server.Start(Integer.Parse(args(0)))
        Console.WriteLine("listening on 127.0.0.1:" & server.Port)
        Console.Out.Flush()
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

End Module
