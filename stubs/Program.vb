' Stand-in for the document server that infoExport talks to (srv.asmx). Not the real server:
' a small in-memory store serving the SOAP operations that the client calls, for trying and
' testing the program on this machine.
Module Program

    ' DocServerStub <port> <store folder> <sysadmin password> [page size]
    Function Main(ByVal args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: DocServerStub <port> <store folder> <sysadmin password> [page size]")
            Return 2
        End If
        Dim pageSize As Integer = If(args.Length > 3, CInt(args(3)), 50)
        Dim server As New StubServer(CInt(args(0)), args(1), args(2), pageSize)
        server.Start()
        Console.WriteLine("Listening on " & server.Url)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

End Module
