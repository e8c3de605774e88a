' Stand-in for Microsoft SQL Server (the suite's database server, which cannot be had here).
' It listens on 127.0.0.1 and speaks TDS 7.4 to the programs' unchanged System.Data.SqlClient
' code: PRELOGIN (no encryption), LOGIN7 (the database name is taken, credentials are not
' checked), SQL batches and RPC calls (stored procedures by name, sp_executesql). Each statement
' is translated from T-SQL (Translator.vb) and run on a local MariaDB, whose databases carry the
' SQL Server databases' names; results go back as typed TDS columns and rows.
'   dotnet SqlServer.dll [port] [MariaDB connection string]
' Defaults: port 11433; MariaDB on the unix socket $MARIADB_SOCKET (or /tmp/academy-run/mysql.sock) as root.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Sub Main(args As String())
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        TdsReader.Varchar = System.Text.Encoding.GetEncoding(949)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 11433)
        Dim sock As String = If(Environment.GetEnvironmentVariable("MARIADB_SOCKET"), "/tmp/academy-run/mysql.sock")
        Dim mariaDb As String = If(args.Length > 1, args(1),
            "Server=" & sock & ";Protocol=Unix;User ID=root;CharacterSet=utf8mb4;GuidFormat=None;" &
            "ConvertZeroDateTime=True;AllowUserVariables=True;Pooling=False;DefaultCommandTimeout=60")
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient
            client.NoDelay = True
            Dim s As New Session(client, mariaDb)
            Dim t As New Thread(AddressOf s.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub
End Module
