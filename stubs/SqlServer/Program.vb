' The SQL Server stand-in's command: it serves the database that a T-SQL script makes on localhost port 1433,
' until it is stopped. See TdsServer.vb for what it answers.
Module Program
    Sub Main(args As String())
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: dotnet run --project stubs/SqlServer -- src/Cars.sql")
            Environment.Exit(2)
        End If
        Dim server As New TdsServer(args(0), 1433)
        server.Start()
        Console.WriteLine("SQL Server stand-in: listening on localhost port 1433; Ctrl+C stops it.")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
