' Part of the SQL Server stand-in (see Program.vb): the TDS 7.4 wire format, packets, tokens and
' the typed values of parameters (read) and result columns (written).
Imports System.IO
Imports System.Numerics

''' <summary>A result column: its name and the TDS type the client gets for it.</summary>
Public Class ColInfo
    Public Name As String
    Public TdsType As Byte
    Public Length As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public IsPlp As Boolean
End Class

Public Class TdsWriter
    Public ReadOnly Buf As New MemoryStream
    Private ReadOnly W As BinaryWriter
    Private _lastDoneAt As Long = -1
    ''' <summary>Windows collation Korean_Wansung_CI_AS: LCID 0x412, case/kana/width insensitive. Varchar is code page 949.</summary>
    Public Shared ReadOnly Collation As Byte() = {&H12, &H4, &HD0, &H0, &H0}

    Public Sub New()
        W = New BinaryWriter(Buf)
    End Sub

    Public Sub BVarChar(s As String)
        s = If(s, "")
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub UsVarChar(s As String)
        s = If(s, "")
        W.Write(CUShort(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
        Dim body As New TdsWriter
        body.W.Write(type)
        body.BVarChar(newValue)
        body.BVarChar(oldValue)
        W.Write(CByte(&HE3))
        W.Write(CUShort(body.Buf.Length))
        W.Write(body.Buf.ToArray)
    End Sub

    ''' <summary>
    ''' Every session reports this one collation, whatever collation MariaDB's columns use.
    ''' </summary>
    Public Sub EnvChangeCollation()
        W.Write(CByte(&HE3))
        W.Write(CUShort(1 + 1 + Collation.Length + 1))
        W.Write(CByte(7))
        W.Write(CByte(Collation.Length))
        W.Write(Collation)
        W.Write(CByte(0))
    End Sub

    Public Sub LoginAck()
        Dim body As New TdsWriter
        body.W.Write(CByte(1))
        ' The TDS version and the server version in the acknowledgment are fixed values and are
        ' not read from MariaDB.
        body.W.Write(New Byte() {&H74, 0, 0, 4})
        body.BVarChar("Microsoft SQL Server")
        body.W.Write(New Byte() {11, 0, &HC, &H38})
        W.Write(CByte(&HAD))
        W.Write(CUShort(body.Buf.Length))
        W.Write(body.Buf.ToArray)
    End Sub

    Public Sub Message(isError As Boolean, number As Integer, severity As Byte, text As String, Optional proc As String = "")
        Dim body As New TdsWriter
        body.W.Write(number)
        ' The server name is fixed text, and the state and line number are always 1, unlike SQL
        ' Server's per-error values.
        body.W.Write(CByte(1))
        body.W.Write(severity)
        body.UsVarChar(text)
        body.BVarChar("SqlServerStandIn")
        body.BVarChar(proc)
        body.W.Write(1)
        W.Write(CByte(If(isError, &HAA, &HAB)))
        W.Write(CUShort(body.Buf.Length))
        W.Write(body.Buf.ToArray)
    End Sub

    ''' <summary>DONE (&amp;HFD), DONEPROC (&amp;HFE) or DONEINPROC (&amp;HFF). Status: 1 more, 2 error, &amp;H10 count, &amp;H20 attention.</summary>
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        W.Write(token)
        _lastDoneAt = Buf.Position
        W.Write(CUShort(status))
        W.Write(CUShort(curCmd))
        W.Write(count)
    End Sub

    ''' <summary>Clears the "more" bit of the last DONE written, making it the final one.</summary>
    Public Sub EndLastDone()
        If _lastDoneAt < 0 Then Return
        Dim b As Byte() = Buf.GetBuffer
        b(CInt(_lastDoneAt)) = CByte(b(CInt(_lastDoneAt)) And &HFE)
    End Sub

    Public Sub ReturnStatus(v As Integer)
        W.Write(CByte(&H79))
        W.Write(v)
    End Sub

    Public Sub ColMetadata(cols As List(Of ColInfo))
        W.Write(CByte(&H81))
        W.Write(CUShort(cols.Count))
        For Each c As ColInfo In cols
            W.Write(0)                 ' user type
            ' Every column is declared nullable, where SQL Server reports each column's real
            ' nullability.
            W.Write(CUShort(1))        ' nullable
            W.Write(c.TdsType)
            Select Case c.TdsType
                Case &H26, &H68, &H6D, &H6F
                    W.Write(CByte(c.Length))
                Case &H6A
                    W.Write(CByte(c.Length)) : W.Write(c.Precision) : W.Write(c.Scale)
                Case &H29
                    W.Write(c.Scale)
                Case &HE7
                    W.Write(CUShort(If(c.IsPlp, &HFFFF, c.Length)))
                    W.Write(Collation)
                Case &HA5
                    W.Write(CUShort(If(c.IsPlp, &HFFFF, c.Length)))
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub Row(cols As List(Of ColInfo), values As Object())
        W.Write(CByte(&HD1))
        For i As Integer = 0 To cols.Count - 1
            WriteValue(cols(i), values(i))
        Next
    End Sub

    Private Sub WriteValue(c As ColInfo, v As Object)
        Dim isNull As Boolean = v Is Nothing OrElse TypeOf v Is DBNull
        Select Case c.TdsType
            Case &H26
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(c.Length))
                Select Case c.Length
                    Case 1 : W.Write(Convert.ToByte(v))
                    Case 2 : W.Write(Convert.ToInt16(v))
                    Case 4 : W.Write(Convert.ToInt32(v))
                    Case Else : W.Write(If(TypeOf v Is ULong, CLng(Math.Min(CULng(v), CULng(Long.MaxValue))), Convert.ToInt64(v)))
                End Select
            Case &H68
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(1))
                W.Write(CByte(If(TypeOf v Is Boolean, If(CBool(v), 1, 0), If(Convert.ToDecimal(v) <> 0, 1, 0))))
            Case &H6D
                If isNull Then W.Write(CByte(0)) : Return
                W.Write(CByte(8)) : W.Write(Convert.ToDouble(v))
            Case &H6A
                If isNull Then W.Write(CByte(0)) : Return
                Dim d As Decimal = Convert.ToDecimal(v)
                Dim n As BigInteger = New BigInteger(Decimal.Round(d * CDec(Math.Pow(10, c.Scale))))
                W.Write(CByte(c.Length))
                W.Write(CByte(If(n.Sign < 0, 0, 1)))
                Dim mag As Byte() = BigInteger.Abs(n).ToByteArray
                Dim out(c.Length - 2) As Byte
                Array.Copy(mag, out, Math.Min(mag.Length, out.Length))
                W.Write(out)
            Case &H6F
                If isNull Then W.Write(CByte(0)) : Return
                Dim dt As DateTime = ToDate(v)
                Dim days As Integer = CInt((dt.Date - New DateTime(1900, 1, 1)).TotalDays)
                Dim ticks As Long = CLng(Math.Round(dt.TimeOfDay.Ticks / 10000.0 * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                W.Write(CByte(8)) : W.Write(days) : W.Write(CUInt(ticks))
            Case &H29
                If isNull Then W.Write(CByte(0)) : Return
                Dim t As Long = If(TypeOf v Is TimeSpan, CType(v, TimeSpan).Ticks, ToDate(v).TimeOfDay.Ticks)
                W.Write(CByte(5))
                W.Write(BitConverter.GetBytes(t), 0, 5)
            Case &HE7, &HA5
                Dim b As Byte() = Nothing
                If Not isNull Then b = If(c.TdsType = &HA5, ToBytes(v), Encoding.Unicode.GetBytes(ToText(v)))
                If c.IsPlp Then
                    If b Is Nothing Then W.Write(ULong.MaxValue) : Return
                    W.Write(CULng(b.Length))
                    If b.Length > 0 Then W.Write(b.Length) : W.Write(b)
                    W.Write(0)
                Else
                    If b Is Nothing Then W.Write(CUShort(&HFFFF)) : Return
                    Dim n As Integer = Math.Min(b.Length, c.Length)
                    W.Write(CUShort(n)) : W.Write(b, 0, n)
                End If
        End Select
    End Sub

    Private Shared Function ToDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is DateOnly Then Return CType(v, DateOnly).ToDateTime(TimeOnly.MinValue)
        If TypeOf v Is DateTimeOffset Then Return CType(v, DateTimeOffset).DateTime
        Return DateTime.Parse(v.ToString, Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Shared Function ToBytes(v As Object) As Byte()
        If TypeOf v Is Byte() Then Return CType(v, Byte())
        Return Encoding.UTF8.GetBytes(v.ToString)
    End Function

    Private Shared Function ToText(v As Object) As String
        If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss.fff")
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Sends the tokens written so far as one tabular-result message.</summary>
    Public Sub Send(s As Stream, packetSize As Integer)
        Dim data As Byte() = Buf.ToArray
        Dim room As Integer = packetSize - 8
        Dim pos As Integer = 0
        Dim id As Byte = 1
        Do
            Dim n As Integer = Math.Min(room, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            ' Every packet of every session carries the same fixed SPID, where SQL Server sends
            ' each session's own.
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, &H33, id, 0}
            s.Write(h, 0, 8)
            s.Write(data, pos, n)
            pos += n
            id = CByte((id + 1) Mod 256)
            If last Then Exit Do
        Loop
        s.Flush()
    End Sub
End Class

''' <summary>Reads messages (one or more packets) and the values in them.</summary>
Public Class TdsReader
    Public Shared Varchar As Encoding

    ''' <summary>Reads one message; Nothing when the client has gone.</summary>
    Public Shared Function ReadMessage(s As Stream, ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim h As Byte() = ReadExact(s, 8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim len As Integer = (CInt(h(2)) << 8) Or h(3)
            Dim body As Byte() = ReadExact(s, len - 8)
            If body Is Nothing Then Return Nothing
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) = 1 Then Exit Do
        Loop
        Return ms.ToArray
    End Function

    Private Shared Function ReadExact(s As Stream, n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim r As Integer = s.Read(b, got, n - got)
            If r <= 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    ''' <summary>Reads a parameter: TYPE_INFO then its value.</summary>
    Public Shared Function ReadTypedValue(r As BinaryReader) As Object
        Dim t As Byte = r.ReadByte
        Select Case t
            Case &H1F : Return Nothing
            Case &H30 : Return CInt(r.ReadByte)
            Case &H32 : Return r.ReadByte <> 0
            Case &H34 : Return CInt(r.ReadInt16)
            Case &H38 : Return r.ReadInt32
            Case &H7F : Return r.ReadInt64
            Case &H3B : Return CDbl(r.ReadSingle)
            Case &H3E : Return r.ReadDouble
            Case &H3C : Return ReadMoney8(r)
            Case &H7A : Return r.ReadInt32 / 10000D
            Case &H3D : Return ReadDateTime8(r)
            Case &H3A : Return ReadDateTime4(r)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                r.ReadByte()
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Select Case t
                    Case &H26
                        Select Case len
                            Case 1 : Return CInt(r.ReadByte)
                            Case 2 : Return CInt(r.ReadInt16)
                            Case 4 : Return r.ReadInt32
                            Case Else : Return r.ReadInt64
                        End Select
                    Case &H68 : Return r.ReadByte <> 0
                    Case &H6D : Return If(len = 4, CDbl(r.ReadSingle), r.ReadDouble)
                    Case &H6E : Return If(len = 4, r.ReadInt32 / 10000D, ReadMoney8(r))
                    Case &H6F : Return If(len = 4, ReadDateTime4(r), ReadDateTime8(r))
                    Case Else : Return New Guid(r.ReadBytes(16)).ToString
                End Select
            Case &H6A, &H6C
                r.ReadByte()
                r.ReadByte()
                Dim scale As Integer = r.ReadByte
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Dim sign As Byte = r.ReadByte
                Dim mag As Byte() = r.ReadBytes(len - 1)
                Dim n As New BigInteger(mag.Concat(New Byte() {0}).ToArray)
                Dim d As Decimal = CDec(n.ToString) / CDec(Math.Pow(10, scale))
                Return If(sign = 0, -d, d)
            Case &H28
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Return New DateTime(1, 1, 1).AddDays(Read3(r))
            Case &H29, &H2A, &H2B
                Dim scale As Integer = r.ReadByte
                Dim len As Integer = r.ReadByte
                If len = 0 Then Return Nothing
                Dim tlen As Integer = If(scale <= 2, 3, If(scale <= 4, 4, 5))
                Dim tb As Byte() = r.ReadBytes(tlen).Concat(New Byte(7 - tlen) {}).ToArray
                Dim units As Long = BitConverter.ToInt64(tb, 0)
                Dim ticks As Long = CLng(units * Math.Pow(10, 7 - scale))
                If t = &H29 Then Return New TimeSpan(ticks)
                Dim d As DateTime = New DateTime(1, 1, 1).AddDays(Read3(r)).AddTicks(ticks)
                If t = &H2B Then r.ReadInt16()
                Return d
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim maxLen As Integer = r.ReadUInt16
                Dim isChar As Boolean = t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF
                If isChar Then r.ReadBytes(5)
                Dim b As Byte()
                If maxLen = &HFFFF Then
                    b = ReadPlp(r)
                Else
                    Dim len As Integer = r.ReadUInt16
                    If len = &HFFFF Then Return Nothing
                    b = r.ReadBytes(len)
                End If
                If b Is Nothing Then Return Nothing
                If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(b)
                If isChar Then Return Varchar.GetString(b)
                Return b
            Case &H22, &H23, &H63
                r.ReadInt32()
                If t <> &H22 Then r.ReadBytes(5)
                Dim len As Integer = r.ReadInt32
                If len = -1 Then Return Nothing
                Dim b As Byte() = r.ReadBytes(len)
                If t = &H63 Then Return Encoding.Unicode.GetString(b)
                If t = &H23 Then Return Varchar.GetString(b)
                Return b
        End Select
        ' Types not listed, such as sql_variant, xml, user-defined types and table-valued
        ' parameters, are refused here, though SQL Server accepts them.
        Throw New NotSupportedException("TDS type 0x" & t.ToString("X2"))
    End Function

    Private Shared Function Read3(r As BinaryReader) As Integer
        Dim b As Byte() = r.ReadBytes(3)
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function

    Private Shared Function ReadPlp(r As BinaryReader) As Byte()
        Dim total As ULong = r.ReadUInt64
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = r.ReadInt32
            If n = 0 Then Exit Do
            ms.Write(r.ReadBytes(n), 0, n)
        Loop
        Return ms.ToArray
    End Function

    Private Shared Function ReadMoney8(r As BinaryReader) As Decimal
        Dim hi As Long = r.ReadInt32
        Dim lo As Long = r.ReadUInt32
        Return ((hi << 32) Or lo) / 10000D
    End Function

    Private Shared Function ReadDateTime8(r As BinaryReader) As DateTime
        Dim days As Integer = r.ReadInt32
        Dim ticks As UInteger = r.ReadUInt32
        Return New DateTime(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3))
    End Function

    Private Shared Function ReadDateTime4(r As BinaryReader) As DateTime
        Dim days As Integer = r.ReadUInt16
        Dim mins As Integer = r.ReadUInt16
        Return New DateTime(1900, 1, 1).AddDays(days).AddMinutes(mins)
    End Function
End Class
