' Stand-in for the CID manager: the PC program that holds the caller-ID box and tells the
' attendance kiosk (IxteTix) and the main program about calls and attendances over TCP.
' It listens on 127.0.0.1 (port 10000, or the first argument). Clients send text lines ending in
' CR: "CONNECT|<name>" is logged, "DISCONNECT" closes that client. Every line typed on standard
' input (for example "ATT|12345678;;;;;" or "TEL|div;code;name;phone") is sent to all connected
' clients as one UTF-8 line ending in CRLF.
'   mono CidManager.exe [port]
Module Program

    Private ReadOnly Clients As New List(Of TcpClient)

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 10000)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("CID manager stand-in listening on 127.0.0.1:" & port)
        Dim acceptor As New Threading.Thread(AddressOf Accept)
        acceptor.IsBackground = True
        acceptor.Start(listener)
        Do
            Dim line As String = Console.ReadLine()
            If line Is Nothing Then Exit Do
            If line.Trim.Length = 0 Then Continue Do
            Console.WriteLine("sent to " & Broadcast(line) & " client(s): " & line)
        Loop
    End Sub

    Private Sub Accept(ByVal state As Object)
        Dim listener As TcpListener = CType(state, TcpListener)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            SyncLock Clients
                Clients.Add(client)
            End SyncLock
            Dim reader As New Threading.Thread(AddressOf Receive)
            reader.IsBackground = True
            reader.Start(client)
        Loop
    End Sub

    ''' <summary>Reads the client's CR- or LF-ended commands until it disconnects.</summary>
    Private Sub Receive(ByVal state As Object)
        Dim client As TcpClient = CType(state, TcpClient)
        Dim pending As New StringBuilder
        Dim buffer(255) As Byte
        Try
            Dim stream As NetworkStream = client.GetStream()
            Do
                Dim n As Integer = stream.Read(buffer, 0, buffer.Length)
                If n <= 0 Then Exit Do
                pending.Append(Encoding.UTF8.GetString(buffer, 0, n))
                Dim text As String = pending.ToString()
                Dim cut As Integer = text.LastIndexOfAny(New Char() {ControlChars.Cr, ControlChars.Lf})
                If cut < 0 Then Continue Do
                pending.Clear()
                pending.Append(text.Substring(cut + 1))
                For Each command As String In text.Substring(0, cut).Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Console.WriteLine("from client: " & command)
                    If command.Split("|"c)(0).ToUpperInvariant() = "DISCONNECT" Then Exit Do
                Next
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        End Try
        SyncLock Clients
            Clients.Remove(client)
        End SyncLock
        client.Close()
    End Sub

    ''' <summary>Sends the line to every client; returns how many got it.</summary>
    Private Function Broadcast(ByVal line As String) As Integer
        Dim data() As Byte = Encoding.UTF8.GetBytes(line & ControlChars.CrLf)
        Dim sent As Integer = 0
        SyncLock Clients
            For Each client As TcpClient In Clients.ToArray()
                Try
                    client.GetStream().Write(data, 0, data.Length)
                    sent += 1
                Catch ex As Exception
                    Clients.Remove(client)
                End Try
            Next
        End SyncLock
        Return sent
    End Function

End Module
