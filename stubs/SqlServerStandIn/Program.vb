' Stand-in for SQL Server (not the real server): plays SQL Server for Sklad on this machine.
' Usage: SqlServerStandIn.exe ADDRESS PORT DATABASE_FILE SCHEMA_FILE
' A database file that does not exist yet is created from the schema (src/Schema.sql).
Module Program

    Function Main(args As String()) As Integer
        If args.Length <> 4 Then
            Console.Error.WriteLine("Usage: SqlServerStandIn.exe ADDRESS PORT DATABASE_FILE SCHEMA_FILE")
            Return 2
        End If
        Dim databaze As New Databaze(args(2), args(3))
        Dim posluchac As New TcpListener(IPAddress.Parse(args(0)), CInt(args(1)))
        posluchac.Start()
        Console.WriteLine("SQL Server stand-in listening on " & args(0) & ":" & args(1))
        Do
            Dim relace As New Relace(posluchac.AcceptTcpClient(), databaze)
            Dim vlakno As New Thread(AddressOf relace.Obsluz) With {.IsBackground = True}
            vlakno.Start()
        Loop
    End Function

End Module
