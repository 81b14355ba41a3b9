' Stand-in for the restaurant's PDA service (which can't be had here), written from the client's
' callers: the entry point.
'
'   mono PdaService.exe <database file> <service URL> <exchange folder>
'
' It opens (or, when missing, creates from schema.sql beside the program) the SQLite database,
' answers the SOAP call SQL_WEB_Komut on the URL (loopback hosts only) and the komut.txt /
' sonuc.txt files in the exchange folder, prints "ready" once both are served, and runs until it
' is killed.
Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length <> 3 Then
            Console.Error.WriteLine("usage: PdaService.exe <database file> <service URL> <exchange folder>")
            Return 1
        End If

        Dim url As Uri = Nothing
        If Not Uri.TryCreate(args(1), UriKind.Absolute, url) OrElse url.Scheme <> Uri.UriSchemeHttp Then
            Console.Error.WriteLine("the service URL must be an absolute http URL")
            Return 1
        End If
        If Not IsLoopback(url.Host) Then
            Console.Error.WriteLine("refused: the service only listens on the loopback address")
            Return 2
        End If

        Dim db As Database
        Try
            db = New Database(args(0))
        Catch ex As Exception
            Console.Error.WriteLine("database: " & ex.Message)
            Return 1
        End Try

        Dim svc As New Service(db)
        Dim web As New WebEndpoint(svc, url)
        Dim files As FileEndpoint
        Try
            web.Start()
            files = New FileEndpoint(svc, args(2))
        Catch ex As Exception
            Console.Error.WriteLine("start: " & ex.Message)
            Return 1
        End Try

        Console.WriteLine("ready")
        Console.Out.Flush()
        files.Run()
        Return 0
    End Function

    Function IsLoopback(ByVal host As String) As Boolean
        Dim h As String = host.Trim("["c, "]"c)
        If String.Equals(h, "localhost", StringComparison.OrdinalIgnoreCase) Then Return True
        Dim ip As IPAddress = Nothing
        Return IPAddress.TryParse(h, ip) AndAlso IPAddress.IsLoopback(ip)
    End Function

End Module
