' Replacement for the Addison:Akte Microsoft SQL Server: the console program that starts it.

''' <summary>
''' AkteSqlServer.exe [--port N] [--database NAME] [--user NAME] [--password TEXT] [--data FILE]
''' Listens on 127.0.0.1 until the process ends.
''' </summary>
Module Program

    Sub Main(args As String())
        Dim settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"port", "14330"}, {"database", "Akte"}, {"user", "buchhaltung"}, {"password", "geheim"},
            {"data", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample-akte.xml")}}
        For i As Integer = 0 To args.Length - 2 Step 2
            settings(args(i).TrimStart("-"c)) = args(i + 1)
        Next
        Using server As New TdsServer(settings("database"), settings("user"), settings("password"), settings("data"))
            Dim port As Integer = server.Start(CInt(settings("port")))
            Console.WriteLine("Addison:Akte SQL-Server (Ersatz) auf 127.0.0.1," & port & ", Datenbank " & settings("database") & ", Daten " & settings("data"))
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub

End Module
