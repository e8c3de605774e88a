' Part of the SQL Server stand-in (see Program.vb): one client connection, from PRELOGIN to the
' last request, run on its own MariaDB connection.
Imports System.IO
Imports System.Net.Sockets
Imports MySqlConnector

''' <summary>
''' Serves one client connection on its own thread. It reads TDS messages and answers each with a
''' token stream, running every statement on a MariaDB connection that is opened at login and kept
''' until the client goes. Unlike SQL Server, it checks no credentials, offers no encryption and
''' cancels nothing on attention.
''' </summary>
Public Class Session
    Private ReadOnly _client As TcpClient
    Private ReadOnly _mariaDb As String
    Private _stream As NetworkStream
    Private _packetSize As Integer = 4096
    Private _db As MySqlConnection
    Private _loginDatabase As String = ""
    Private _database As String = ""

    Public Sub New(client As TcpClient, mariaDb As String)
        _client = client
        _mariaDb = mariaDb
    End Sub

    Public Sub Run()
        Try
            _stream = _client.GetStream
            Do
                Dim type As Byte, status As Byte
                Dim msg As Byte() = TdsReader.ReadMessage(_stream, type, status)
                If msg Is Nothing Then Exit Do
                Dim w As New TdsWriter
                Try
                    ' A reset flag only switches back to the login database; SQL Server would also
                    ' reset the rest of the session state, such as temporary tables and SET
                    ' options.
                    If (status And &H18) <> 0 AndAlso _db IsNot Nothing Then UseDatabase(w, _loginDatabase)
                    Select Case type
                        Case 18 : PreLogin(w)
                        Case 16
                            If Not Login(w, msg) Then w.Send(_stream, _packetSize) : Exit Do
                        Case 1 : Batch(w, msg)
                        Case 3 : Rpc(w, msg)
                        Case 6 : w.Done(&HFD, &H20, 0, 0)
                        Case 14 : TransactionRequest(w, msg)
                        Case Else
                            Throw New NotSupportedException("TDS request " & type)
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException AndAlso type <> 16 AndAlso type <> 18
                    Console.WriteLine("  error: " & ex.ToString)
                    w = New TdsWriter
                    ' Any other failure reaches the client as error 50000 with the exception text,
                    ' not as SQL Server's own error number.
                    w.Message(True, 50000, 16, ex.Message)
                    w.Done(&HFD, 2, 0, 0)
                End Try
                w.Send(_stream, _packetSize)
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString)
        Finally
            If _db IsNot Nothing Then _db.Dispose()
            _client.Close()
        End Try
    End Sub

    Private Sub PreLogin(w As TdsWriter)
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, THREADID, MARS, terminator
        Dim opts As Byte()() = {New Byte() {11, 0, &HC, &H38, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim headerLen As Integer = opts.Length * 5 + 1
        Dim ms As New MemoryStream
        Dim off As Integer = headerLen
        For i As Integer = 0 To opts.Length - 1
            ms.WriteByte(CByte(i))
            ms.WriteByte(CByte(off >> 8)) : ms.WriteByte(CByte(off And &HFF))
            ms.WriteByte(0) : ms.WriteByte(CByte(opts(i).Length))
            off += opts(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each o As Byte() In opts
            ms.Write(o, 0, o.Length)
        Next
        w.Buf.Write(ms.ToArray, 0, CInt(ms.Length))
    End Sub

    Private Function Login(w As TdsWriter, m As Byte()) As Boolean
        Dim requested As Integer = BitConverter.ToInt32(m, 8)
        Dim dbOff As Integer = BitConverter.ToUInt16(m, 68)
        Dim dbLen As Integer = BitConverter.ToUInt16(m, 70)
        Dim dbName As String = Encoding.Unicode.GetString(m, dbOff, dbLen * 2)
        ' An empty name means master here, where SQL Server would use the login's default
        ' database.
        If dbName = "" Then dbName = "master"
        _db = New MySqlConnection(_mariaDb)
        _db.Open()
        Using c As New MySqlCommand("SET sql_mode='MSSQL,NO_BACKSLASH_ESCAPES', NAMES utf8mb4", _db)
            c.ExecuteNonQuery()
        End Using
        If Not UseDatabase(w, dbName) Then
            w.Message(True, 4060, 11, "Cannot open database """ & dbName & """ requested by the login. The login failed.")
            w.Done(&HFD, 2, 0, 0)
            Return False
        End If
        _loginDatabase = dbName
        If requested >= 512 AndAlso requested <= 32767 Then
            w.EnvChange(4, requested.ToString, _packetSize.ToString)
        End If
        w.EnvChangeCollation()
        w.EnvChange(2, "us_english", "")
        w.LoginAck()
        w.Done(&HFD, 0, 0, 0)
        If requested >= 512 AndAlso requested <= 32767 Then _packetSize = requested
        Return True
    End Function

    Private Function UseDatabase(w As TdsWriter, name As String) As Boolean
        Try
            If Not name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
                Using c As New MySqlCommand("USE `" & name.Replace("`", "") & "`", _db)
                    c.ExecuteNonQuery()
                End Using
            End If
        Catch ex As MySqlException
            Return False
        End Try
        w.EnvChange(1, name, _database)
        _database = name
        Return True
    End Function

    Private Shared Function SkipAllHeaders(m As Byte()) As Integer
        If m.Length >= 4 Then
            Dim total As Integer = BitConverter.ToInt32(m, 0)
            If total >= 4 AndAlso total <= m.Length AndAlso total < 1024 Then Return total
        End If
        Return 0
    End Function

    Private Sub Batch(w As TdsWriter, m As Byte())
        Dim p As Integer = SkipAllHeaders(m)
        Dim sql As String = Encoding.Unicode.GetString(m, p, m.Length - p)
        RunStatements(w, sql, Nothing, &HFD)
        w.EndLastDone()
    End Sub

    Private Sub TransactionRequest(w As TdsWriter, m As Byte())
        Dim p As Integer = SkipAllHeaders(m)
        Dim req As Integer = BitConverter.ToUInt16(m, p)
        ' Only begin (5) and commit (7) are told apart; every other transaction request, save
        ' points included, becomes ROLLBACK.
        Dim sql As String = If(req = 5, "START TRANSACTION", If(req = 7, "COMMIT", "ROLLBACK"))
        Using c As New MySqlCommand(sql, _db)
            c.ExecuteNonQuery()
        End Using
        ' The transaction descriptor is always 1, where SQL Server gives each transaction its own.
        Dim desc As Byte() = {1, 0, 0, 0, 0, 0, 0, 0}
        w.Buf.WriteByte(&HE3)
        Dim body As New MemoryStream
        body.WriteByte(CByte(If(req = 5, 8, If(req = 7, 9, 10))))
        If req = 5 Then
            body.WriteByte(8) : body.Write(desc, 0, 8) : body.WriteByte(0)
        Else
            body.WriteByte(0) : body.WriteByte(8) : body.Write(desc, 0, 8)
        End If
        w.Buf.Write(BitConverter.GetBytes(CUShort(body.Length)), 0, 2)
        w.Buf.Write(body.ToArray, 0, CInt(body.Length))
        w.Done(&HFD, 0, 0, 0)
    End Sub

    ''' <summary>RPC: a stored procedure by name, or sp_executesql (id 10) for text with parameters.</summary>
    Private Sub Rpc(w As TdsWriter, m As Byte())
        Dim r As New BinaryReader(New MemoryStream(m))
        r.BaseStream.Position = SkipAllHeaders(m)
        Dim nameLen As Integer = r.ReadUInt16
        Dim name As String
        If nameLen = &HFFFF Then
            Dim id As Integer = r.ReadUInt16
            ' Ids other than 10, such as sp_prepare or sp_execute, become a name no procedure has,
            ' so they fail as not found.
            name = If(id = 10, "sp_executesql", "#" & id)
        Else
            name = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        End If
        r.ReadUInt16()
        Dim names As New List(Of String)
        Dim values As New List(Of Object)
        Dim unsent As String = Nothing
        While r.BaseStream.Position < m.Length
            Dim nb As Byte = m(CInt(r.BaseStream.Position))
            If nb = &HFF OrElse nb = &H80 Then Exit While
            Dim pn As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte * 2))
            ' status flag 2: the parameter is sent with no value (SqlParameter.Value never set)
            If (r.ReadByte() And 2) <> 0 AndAlso unsent Is Nothing Then unsent = pn
            names.Add(pn.TrimStart("@"c))
            values.Add(TdsReader.ReadTypedValue(r))
        End While
        Dim ok As Boolean
        If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse name.EndsWith(".sp_executesql", StringComparison.OrdinalIgnoreCase) Then
            Dim pars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 2 To names.Count - 1
                pars(names(i)) = values(i)
            Next
            If unsent IsNot Nothing Then
                ok = Fail(w, 8178, "The parameterized query expects the parameter '" & unsent & "', which was not supplied.", &HFF)
            Else
                ok = RunStatements(w, CStr(values(0)), pars, &HFF)
            End If
        Else
            Dim args As New List(Of KeyValuePair(Of String, String))
            For i As Integer = 0 To names.Count - 1
                args.Add(New KeyValuePair(Of String, String)(names(i), Translator.Literal(values(i))))
            Next
            ok = RunProcedure(w, name, args, &HFF)
        End If
        ' The return status is always 0 and output parameters are never sent back, whatever the
        ' procedure did.
        If ok Then w.ReturnStatus(0)
        w.Done(&HFE, If(ok, 0, 2), 0, 0)
    End Sub

    ''' <summary>Runs a batch; writes results and a DONE token (doneToken) per statement. False after an error.</summary>
    Private Function RunStatements(w As TdsWriter, sql As String, pars As Dictionary(Of String, Object), doneToken As Byte) As Boolean
        Dim stmts As List(Of Stmt)
        Try
            stmts = New Translator(pars).TranslateBatch(sql)
        Catch ex As Exception
            Return Fail(w, 102, "Incorrect syntax: " & ex.Message, doneToken)
        End Try
        Dim any As Boolean = False
        For Each st As Stmt In stmts
            Select Case st.Action
                Case "SKIP"
                    Continue For
                Case "USE"
                    If Not UseDatabase(w, st.Target) Then Return Fail(w, 911, "Database '" & st.Target & "' does not exist.", doneToken)
                    w.Done(doneToken, 1, 0, 0)
                Case "EXEC"
                    If Not RunProcedure(w, st.Target, st.Args, doneToken) Then Return False
                Case Else
                    If Not Execute(w, st.Sql, st.CurCmd, doneToken) Then Return False
            End Select
            any = True
        Next
        If Not any Then w.Done(doneToken, 1, 0, 0)
        Return True
    End Function

    Private Function Fail(w As TdsWriter, number As Integer, text As String, doneToken As Byte) As Boolean
        Console.WriteLine("  error " & number & ": " & text)
        w.Message(True, number, 16, text)
        w.Done(doneToken, 2, 0, 0)
        Return False
    End Function

    ''' <summary>Runs one MariaDB statement and writes its result sets, or its rows-affected count.</summary>
    Private Function Execute(w As TdsWriter, sql As String, curCmd As Integer, doneToken As Byte) As Boolean
        Console.WriteLine("[" & _database & "] " & sql)
        Try
            Using c As New MySqlCommand(sql, _db)
                Using rd As MySqlDataReader = c.ExecuteReader
                    Dim sets As Integer = 0
                    Do
                        If rd.FieldCount > 0 Then
                            Dim cols As List(Of ColInfo) = Columns(rd)
                            w.ColMetadata(cols)
                            Dim n As Long = 0
                            Dim vals(cols.Count - 1) As Object
                            While rd.Read
                                For i As Integer = 0 To cols.Count - 1
                                    vals(i) = Nothing
                                    Try
                                        vals(i) = rd.GetValue(i)
                                    Catch ex As InvalidCastException
                                    Catch ex As MySqlConversionException
                                    End Try
                                Next
                                w.Row(cols, vals)
                                n += 1
                            End While
                            w.Done(doneToken, &H11, &HC1, n)
                            sets += 1
                        End If
                    Loop While rd.NextResult
                    If sets = 0 OrElse curCmd = 0 Then
                        Dim affected As Integer = rd.RecordsAffected
                        If sets = 0 OrElse affected > 0 Then w.Done(doneToken, If(affected >= 0, &H11, 1), If(curCmd = &HC1, 0, curCmd), Math.Max(affected, 0))
                    End If
                End Using
            End Using
            Return True
        Catch ex As MySqlException
            Dim num As Integer = ex.Number
            ' Only these two MariaDB numbers become SQL Server's; every other error keeps its
            ' MariaDB number.
            If num = 1146 Then num = 208
            If num = 1064 Then num = 102
            Return Fail(w, num, ex.Message, doneToken)
        End Try
    End Function

    ''' <summary>Calls a procedure: arguments are matched by name to its p_ parameters (positional ones fill the rest in order).</summary>
    Private Function RunProcedure(w As TdsWriter, name As String, args As List(Of KeyValuePair(Of String, String)), doneToken As Byte) As Boolean
        Dim parts As New List(Of String)
        For Each p As String In Translator.Unquote(name).Split("."c)
            If p.Trim <> "" AndAlso Not p.Trim.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then parts.Add(p.Trim)
        Next
        Dim proc As String = parts(parts.Count - 1)
        Dim schema As String = If(parts.Count > 1, parts(0), _database)
        Dim declared As New List(Of String)
        Dim found As Boolean = False
        Using c As New MySqlCommand("SELECT r.ROUTINE_SCHEMA, r.ROUTINE_NAME, p.PARAMETER_NAME FROM information_schema.ROUTINES r " &
                                    "LEFT JOIN information_schema.PARAMETERS p ON p.SPECIFIC_SCHEMA=r.ROUTINE_SCHEMA AND p.SPECIFIC_NAME=r.ROUTINE_NAME AND p.ROUTINE_TYPE='PROCEDURE' " &
                                    "WHERE r.ROUTINE_TYPE='PROCEDURE' AND LOWER(r.ROUTINE_SCHEMA)=LOWER(@s) AND LOWER(r.ROUTINE_NAME)=LOWER(@n) ORDER BY p.ORDINAL_POSITION", _db)
            c.Parameters.AddWithValue("@s", schema)
            c.Parameters.AddWithValue("@n", proc)
            Using rd = c.ExecuteReader
                While rd.Read
                    If Not found Then schema = rd.GetString(0) : proc = rd.GetString(1)
                    found = True
                    If Not rd.IsDBNull(2) Then declared.Add(rd.GetString(2))
                End While
            End Using
        End Using
        If Not found Then Return Fail(w, 2812, "Could not find stored procedure '" & name.Trim & "'.", doneToken)
        Dim named As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim positional As New Queue(Of String)
        For Each a In args
            If a.Key = "" Then positional.Enqueue(a.Value) Else named(a.Key) = a.Value
        Next
        Dim values As New List(Of String)
        For Each d As String In declared
            Dim key As String = If(d.StartsWith("p_", StringComparison.OrdinalIgnoreCase), d.Substring(2), d)
            Dim v As String = Nothing
            If named.TryGetValue(key, v) Then
                values.Add(v)
            ElseIf positional.Count > 0 Then
                values.Add(positional.Dequeue)
            Else
                ' A parameter with no argument gets NULL, where SQL Server would use its declared
                ' default or raise error 201.
                values.Add("NULL")
            End If
        Next
        Return Execute(w, "CALL `" & schema & "`.`" & proc & "`(" & String.Join(", ", values) & ")", 0, doneToken)
    End Function

    ''' <summary>The TDS type of each MariaDB column, as SQL Server would type it.</summary>
    Private Shared Function Columns(rd As MySqlDataReader) As List(Of ColInfo)
        Dim cols As New List(Of ColInfo)
        For Each dc In rd.GetColumnSchema
            ' An expression without an alias has no name on SQL Server (MariaDB names it by its text).
            Dim c As New ColInfo
            c.Name = If(dc.ColumnName.IndexOfAny("()'+-*/ ".ToCharArray) >= 0, "", dc.ColumnName)
            Dim t As Type = If(dc.DataType, GetType(String))
            Dim size As Integer = If(dc.ColumnSize.HasValue, dc.ColumnSize.Value, -1)
            Dim mc = TryCast(dc, MySqlDbColumn)
            If t Is GetType(Boolean) OrElse (mc IsNot Nothing AndAlso mc.ProviderType = MySqlDbType.Bit AndAlso size <= 1) Then
                c.TdsType = &H68 : c.Length = 1
            ElseIf t Is GetType(Byte) Then
                c.TdsType = &H26 : c.Length = 1
            ElseIf t Is GetType(SByte) OrElse t Is GetType(Short) Then
                c.TdsType = &H26 : c.Length = 2
            ElseIf t Is GetType(UShort) OrElse t Is GetType(Integer) Then
                c.TdsType = &H26 : c.Length = 4
            ElseIf t Is GetType(UInteger) OrElse t Is GetType(Long) OrElse t Is GetType(ULong) Then
                c.TdsType = &H26 : c.Length = 8
            ElseIf t Is GetType(Decimal) Then
                c.TdsType = &H6A
                c.Precision = CByte(Math.Min(38, Math.Max(1, If(dc.NumericPrecision, 38))))
                c.Scale = CByte(Math.Min(c.Precision, If(dc.NumericScale, 0)))
                c.Length = If(c.Precision <= 9, 5, If(c.Precision <= 19, 9, If(c.Precision <= 28, 13, 17)))
            ElseIf t Is GetType(Single) OrElse t Is GetType(Double) Then
                ' Single goes out as 8-byte float, where SQL Server's real is 4 bytes.
                c.TdsType = &H6D : c.Length = 8
            ElseIf t Is GetType(DateTime) OrElse t Is GetType(DateTimeOffset) OrElse t Is GetType(DateOnly) Then
                ' Date and datetimeoffset values go out as datetime with the offset dropped, not
                ' as SQL Server's own date types.
                c.TdsType = &H6F : c.Length = 8
            ElseIf t Is GetType(TimeSpan) Then
                c.TdsType = &H29 : c.Scale = 7
            ElseIf t Is GetType(Byte()) Then
                c.TdsType = &HA5
                If size > 0 AndAlso size <= 8000 Then c.Length = size Else c.IsPlp = True
            Else
                c.TdsType = &HE7
                If size > 0 AndAlso size <= 4000 Then c.Length = size * 2 Else c.IsPlp = True
            End If
            cols.Add(c)
        Next
        Return cols
    End Function
End Class
