' Part of the SQL Server stand-in (see Program.vb): turns a T-SQL batch as the suite sends it into
' MariaDB statements. Only what the suite's own SQL uses is translated; the session runs MariaDB
' with sql_mode MSSQL (bracket names, || for concatenation).
Imports System.Globalization

Public Enum TokKind
    Ws
    Str
    Ident
    Num
    Op
    LParen
    RParen
    Comma
    Dot
    Semi
    Var
    SysVar
End Enum

Public Class Tok
    Public Kind As TokKind
    Public Text As String
    Public Sub New(k As TokKind, t As String)
        Kind = k : Text = t
    End Sub
    Public Function IsWord(word As String) As Boolean
        Return Kind = TokKind.Ident AndAlso String.Equals(Text, word, StringComparison.OrdinalIgnoreCase)
    End Function
End Class

''' <summary>One MariaDB statement of a translated batch, with what the session must do with it.</summary>
Public Class Stmt
    ''' <summary>SQL, USE, EXEC, SKIP</summary>
    Public Action As String = "SQL"
    Public Sql As String
    ''' <summary>TDS CurCmd for the DONE token: &amp;HC1 select, &amp;HC3 insert, &amp;HC4 delete, &amp;HC5 update.</summary>
    Public CurCmd As Integer
    Public Target As String
    Public Args As New List(Of KeyValuePair(Of String, String))
End Class

Public Class Translator
    Private ReadOnly _params As Dictionary(Of String, Object)

    Public Sub New(params As Dictionary(Of String, Object))
        _params = If(params, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase))
    End Sub

#Region "Tokens"
    Public Shared Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok)
        Dim i As Integer = 0
        Dim n As Integer = sql.Length
        While i < n
            Dim c As Char = sql(i)
            If Char.IsWhiteSpace(c) Then
                While i < n AndAlso Char.IsWhiteSpace(sql(i)) : i += 1 : End While
                r.Add(New Tok(TokKind.Ws, " "))
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso sql(i + 1) = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                r.Add(New Tok(TokKind.Ws, " "))
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso sql(i + 1) = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2)
                r.Add(New Tok(TokKind.Ws, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso sql(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                Dim sb As New StringBuilder("'")
                i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then
                            sb.Append("''") : i += 2
                        Else
                            i += 1 : Exit While
                        End If
                    Else
                        sb.Append(sql(i)) : i += 1
                    End If
                End While
                r.Add(New Tok(TokKind.Str, sb.Append("'").ToString))
            ElseIf c = "["c OrElse c = """"c OrElse c = "`"c Then
                Dim close As Char = If(c = "["c, "]"c, c)
                Dim e As Integer = sql.IndexOf(close, i + 1)
                If e < 0 Then e = n - 1
                r.Add(New Tok(TokKind.Ident, "`" & sql.Substring(i + 1, e - i - 1) & "`"))
                i = e + 1
            ElseIf c = "@"c Then
                Dim s As Integer = i
                i += 1
                Dim sys As Boolean = i < n AndAlso sql(i) = "@"c
                If sys Then i += 1
                While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                r.Add(New Tok(If(sys, TokKind.SysVar, TokKind.Var), sql.Substring(s, i - s)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                Dim s As Integer = i
                If c = "0"c AndAlso i + 1 < n AndAlso (sql(i + 1) = "x"c OrElse sql(i + 1) = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                End If
                r.Add(New Tok(TokKind.Num, sql.Substring(s, i - s)))
            ElseIf IsWordChar(c) Then
                Dim s As Integer = i
                While i < n AndAlso IsWordChar(sql(i)) : i += 1 : End While
                r.Add(New Tok(TokKind.Ident, sql.Substring(s, i - s)))
            ElseIf c = "("c Then
                r.Add(New Tok(TokKind.LParen, "(")) : i += 1
            ElseIf c = ")"c Then
                r.Add(New Tok(TokKind.RParen, ")")) : i += 1
            ElseIf c = ","c Then
                r.Add(New Tok(TokKind.Comma, ",")) : i += 1
            ElseIf c = "."c Then
                r.Add(New Tok(TokKind.Dot, ".")) : i += 1
            ElseIf c = ";"c Then
                r.Add(New Tok(TokKind.Semi, ";")) : i += 1
            Else
                Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" Then
                    r.Add(New Tok(TokKind.Op, two)) : i += 2
                Else
                    r.Add(New Tok(TokKind.Op, c.ToString)) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Private Shared Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c
    End Function

    ''' <summary>Index of the next token that is not white space, or -1.</summary>
    Private Shared Function NextSig(t As List(Of Tok), i As Integer, Optional limit As Integer = -1) As Integer
        If limit < 0 Then limit = t.Count
        While i < limit
            If t(i).Kind <> TokKind.Ws Then Return i
            i += 1
        End While
        Return -1
    End Function

    Private Shared Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim d As Integer = 0
        For j As Integer = open To t.Count - 1
            If t(j).Kind = TokKind.LParen Then d += 1
            If t(j).Kind = TokKind.RParen Then
                d -= 1
                If d = 0 Then Return j
            End If
        Next
        Return t.Count - 1
    End Function
#End Region

#Region "Batch"
    ''' <summary>Splits a batch into statements (T-SQL needs no semicolons between them) and translates each.</summary>
    Public Function TranslateBatch(sql As String) As List(Of Stmt)
        Dim toks As List(Of Tok) = Tokenize(sql)
        Dim result As New List(Of Stmt)
        For Each part As List(Of Tok) In Split(toks)
            Dim s As Stmt = TranslateStatement(part)
            If s IsNot Nothing Then result.Add(s)
        Next
        Return result
    End Function

    Private Shared ReadOnly Starters As String() = {"SELECT", "INSERT", "UPDATE", "DELETE", "EXEC", "EXECUTE", "SET", "USE", "BEGIN", "COMMIT"}

    Private Shared Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim parts As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        Dim depth As Integer = 0
        Dim head As String = ""
        Dim seenSet As Boolean = False, seenValues As Boolean = False, seenSelect As Boolean = False
        Dim prevSig As Tok = Nothing
        For Each tk As Tok In toks
            If tk.Kind = TokKind.LParen Then depth += 1
            If tk.Kind = TokKind.RParen Then depth -= 1
            Dim startNew As Boolean = False
            If depth = 0 AndAlso tk.Kind = TokKind.Semi Then
                If cur.Count > 0 Then parts.Add(cur)
                cur = New List(Of Tok) : head = "" : prevSig = Nothing
                Continue For
            End If
            If depth = 0 AndAlso tk.Kind = TokKind.Ident AndAlso Array.IndexOf(Starters, tk.Text.ToUpperInvariant) >= 0 Then
                Dim w As String = tk.Text.ToUpperInvariant
                Dim cont As Boolean = False
                If head = "" Then
                    cont = True
                ElseIf w = "SELECT" Then
                    cont = (head = "INSERT" AndAlso Not seenValues AndAlso Not seenSelect) OrElse
                           (prevSig IsNot Nothing AndAlso (prevSig.IsWord("UNION") OrElse prevSig.IsWord("ALL") OrElse prevSig.IsWord("EXCEPT") OrElse prevSig.IsWord("INTERSECT")))
                ElseIf w = "SET" Then
                    cont = head = "UPDATE" AndAlso Not seenSet
                ElseIf w = "UPDATE" OrElse w = "DELETE" Then
                    cont = prevSig IsNot Nothing AndAlso (prevSig.IsWord("ON") OrElse prevSig.IsWord("FOR"))
                End If
                If Not cont Then startNew = True
                If startNew Then
                    If cur.Count > 0 Then parts.Add(cur)
                    cur = New List(Of Tok)
                    head = ""
                End If
                If head = "" Then
                    head = w : seenSet = False : seenValues = False : seenSelect = False
                Else
                    If w = "SET" Then seenSet = True
                    If w = "SELECT" Then seenSelect = True
                End If
            End If
            If depth = 0 AndAlso tk.IsWord("VALUES") Then seenValues = True
            cur.Add(tk)
            If tk.Kind <> TokKind.Ws Then prevSig = tk
        Next
        If NextSig(cur, 0) >= 0 Then parts.Add(cur)
        Return parts
    End Function

    Private Function TranslateStatement(t As List(Of Tok)) As Stmt
        Dim f As Integer = NextSig(t, 0)
        If f < 0 Then Return Nothing
        Dim st As New Stmt
        Dim w As String = If(t(f).Kind = TokKind.Ident, t(f).Text.ToUpperInvariant, "")
        Select Case w
            Case "SELECT" : st.CurCmd = &HC1
            Case "INSERT" : st.CurCmd = &HC3
            Case "DELETE" : st.CurCmd = &HC4
            Case "UPDATE" : st.CurCmd = &HC5
            Case "USE"
                st.Action = "USE"
                st.Target = Unquote(Xlate(t, f + 1, t.Count).Trim)
                Return st
            Case "SET"
                Dim k As Integer = NextSig(t, f + 1)
                If k >= 0 AndAlso t(k).Kind = TokKind.Ident Then
                    ' A SET followed by a name, such as SET NOCOUNT ON, is dropped here and never
                    ' runs, whereas SQL Server applies that session option for the rest of the
                    ' connection.
                    st.Action = "SKIP"
                    Return st
                End If
            Case "BEGIN", "COMMIT"
                ' BEGIN TRAN / COMMIT TRAN in a batch (the CMS payment request)
                st.Sql = If(w = "BEGIN", "START TRANSACTION", "COMMIT")
                Return st
            Case "EXEC", "EXECUTE"
                Return TranslateExec(t, f + 1)
        End Select
        If w = "UPDATE" Then t = RewriteUpdateFrom(t, f)
        If w = "DELETE" Then t = RewriteDelete(t, f)
        st.Sql = Xlate(t, 0, t.Count).Trim
        Return st
    End Function

    Public Shared Function Unquote(name As String) As String
        Return name.Replace("`", "").Replace("[", "").Replace("]", "").Trim
    End Function

    ''' <summary>EXEC proc arg, arg | EXEC proc @p = arg: the session orders the arguments as the procedure declares them.</summary>
    Private Function TranslateExec(t As List(Of Tok), i As Integer) As Stmt
        Dim st As New Stmt
        st.Action = "EXEC"
        Dim k As Integer = NextSig(t, i)
        Dim name As New StringBuilder
        While k >= 0 AndAlso k < t.Count AndAlso (t(k).Kind = TokKind.Ident OrElse t(k).Kind = TokKind.Dot)
            name.Append(t(k).Text)
            k += 1
        End While
        st.Target = Unquote(name.ToString)
        If k < 0 OrElse k >= t.Count Then Return st
        Dim argStart As Integer = k
        Dim depth As Integer = 0
        For j As Integer = k To t.Count
            If j = t.Count OrElse (depth = 0 AndAlso t(j).Kind = TokKind.Comma) Then
                Dim a As Integer = NextSig(t, argStart, j)
                If a >= 0 Then
                    Dim pname As String = ""
                    Dim eq As Integer = NextSig(t, a + 1, j)
                    If t(a).Kind = TokKind.Var AndAlso eq >= 0 AndAlso t(eq).Text = "=" Then
                        pname = t(a).Text.TrimStart("@"c)
                        a = eq + 1
                    End If
                    st.Args.Add(New KeyValuePair(Of String, String)(pname, Xlate(t, a, j).Trim))
                End If
                argStart = j + 1
            ElseIf t(j).Kind = TokKind.LParen Then
                depth += 1
            ElseIf t(j).Kind = TokKind.RParen Then
                depth -= 1
            End If
        Next
        Return st
    End Function

    ''' <summary>UPDATE a SET x FROM t a JOIN u ... WHERE w  becomes  UPDATE t a JOIN u ... SET x WHERE w.</summary>
    Private Shared Function RewriteUpdateFrom(t As List(Of Tok), f As Integer) As List(Of Tok)
        Dim iSet As Integer = -1, iFrom As Integer = -1, iWhere As Integer = -1
        Dim depth As Integer = 0
        For j As Integer = f + 1 To t.Count - 1
            If t(j).Kind = TokKind.LParen Then depth += 1
            If t(j).Kind = TokKind.RParen Then depth -= 1
            If depth = 0 Then
                If iSet < 0 AndAlso t(j).IsWord("SET") Then iSet = j
                If iSet >= 0 AndAlso iFrom < 0 AndAlso t(j).IsWord("FROM") Then iFrom = j
                If iFrom >= 0 AndAlso iWhere < 0 AndAlso t(j).IsWord("WHERE") Then iWhere = j
            End If
        Next
        If iSet < 0 OrElse iFrom < 0 Then Return t
        If iWhere < 0 Then iWhere = t.Count
        Dim r As New List(Of Tok)
        r.AddRange(t.GetRange(0, f + 1))
        r.Add(New Tok(TokKind.Ws, " "))
        r.AddRange(t.GetRange(iFrom + 1, iWhere - iFrom - 1))
        r.Add(New Tok(TokKind.Ws, " "))
        r.AddRange(t.GetRange(iSet, iFrom - iSet))
        r.Add(New Tok(TokKind.Ws, " "))
        r.AddRange(t.GetRange(iWhere, t.Count - iWhere))
        Return r
    End Function

    ''' <summary>DELETE t WHERE ... (no FROM) becomes DELETE FROM t WHERE ...</summary>
    Private Shared Function RewriteDelete(t As List(Of Tok), f As Integer) As List(Of Tok)
        Dim k As Integer = NextSig(t, f + 1)
        If k < 0 OrElse t(k).IsWord("FROM") OrElse t(k).Kind <> TokKind.Ident Then Return t
        For j As Integer = k + 1 To t.Count - 1
            If t(j).IsWord("FROM") Then Return t
        Next
        Dim r As New List(Of Tok)(t)
        r.Insert(k, New Tok(TokKind.Ws, " "))
        r.Insert(k, New Tok(TokKind.Ident, "FROM"))
        Return r
    End Function
#End Region

#Region "Expressions"
    ''' <summary>Translates tokens [i0, i1) to MariaDB text. A TOP n in this range becomes a LIMIT at its end.</summary>
    Public Function Xlate(t As List(Of Tok), i0 As Integer, i1 As Integer) As String
        ' SELECT TOP n ... ORDER BY ... UNION SELECT TOP m ...: each branch keeps its own LIMIT in parentheses.
        Dim depth As Integer = 0
        Dim cuts As New List(Of Integer)
        For j As Integer = i0 To i1 - 1
            If t(j).Kind = TokKind.LParen Then depth += 1
            If t(j).Kind = TokKind.RParen Then depth -= 1
            If depth = 0 AndAlso t(j).IsWord("UNION") Then cuts.Add(j)
        Next
        If cuts.Count = 0 Then Return XlateBranch(t, i0, i1, Nothing)
        Dim sb As New StringBuilder
        Dim s As Integer = i0
        cuts.Add(i1)
        For Each c As Integer In cuts
            Dim hadTop As Boolean = False
            Dim b As String = XlateBranch(t, s, c, hadTop).Trim
            sb.Append(If(hadTop, "(" & b & ")", b))
            If c < i1 Then
                sb.Append(" UNION ")
                s = c + 1
                Dim k As Integer = NextSig(t, s, i1)
                If k >= 0 AndAlso t(k).IsWord("ALL") Then sb.Append("ALL ") : s = k + 1
            End If
        Next
        Return sb.ToString
    End Function

    Private Function XlateBranch(t As List(Of Tok), i0 As Integer, i1 As Integer, ByRef hadTop As Boolean) As String
        Dim sb As New StringBuilder
        Dim limit As String = Nothing
        Dim lastSig As Tok = Nothing
        Dim lastWasString As Boolean = False
        Dim i As Integer = i0
        While i < i1
            Dim tk As Tok = t(i)
            Dim emittedString As Boolean = False
            Select Case tk.Kind
                Case TokKind.Ws
                    sb.Append(" ")
                    i += 1
                    Continue While
                Case TokKind.Str
                    sb.Append(tk.Text)
                    emittedString = True
                Case TokKind.Var
                    Dim v As Object = Nothing
                    If _params.TryGetValue(tk.Text.TrimStart("@"c), v) Then
                        sb.Append(Literal(v))
                        emittedString = TypeOf v Is String
                    Else
                        ' An @name with no value in the parameters passes through unchanged.
                        ' MariaDB reads it as a user variable, which is NULL unless set, whereas
                        ' SQL Server rejects a variable the batch has not declared.
                        sb.Append(tk.Text)
                    End If
                Case TokKind.SysVar
                    sb.Append(If(tk.Text.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase), "LAST_INSERT_ID()", tk.Text))
                Case TokKind.Op
                    If tk.Text = "+" Then
                        Dim nx As Integer = NextSig(t, i + 1, i1)
                        Dim nextIsString As Boolean = nx >= 0 AndAlso (t(nx).Kind = TokKind.Str OrElse (t(nx).Kind = TokKind.Ident AndAlso StringFuncs.Contains(t(nx).Text.ToUpperInvariant)))
                        sb.Append(If(lastWasString OrElse nextIsString, "||", "+"))
                    Else
                        sb.Append(tk.Text)
                    End If
                Case TokKind.LParen
                    Dim close As Integer = MatchParen(t, i)
                    Dim inner As Integer = NextSig(t, i + 1, close)
                    If inner >= 0 AndAlso IsHint(t(inner).Text) AndAlso lastSig IsNot Nothing AndAlso (lastSig.IsWord("WITH") OrElse lastSig.Kind = TokKind.Ident) Then
                        ' table hint: WITH (NOLOCK) / (NOLOCK)
                        If lastSig.IsWord("WITH") Then
                            ' Locking hints such as NOLOCK, UPDLOCK or HOLDLOCK are removed along
                            ' with a preceding WITH, so they have no effect here. In SQL Server
                            ' they change how the table is locked or read.
                            Dim txt As String = sb.ToString.TrimEnd
                            sb.Clear().Append(txt.Substring(0, txt.Length - 4))
                        End If
                        i = close + 1
                        Continue While
                    End If
                    sb.Append("(").Append(Xlate(t, i + 1, close)).Append(")")
                    i = close + 1
                    lastSig = t(close)
                    lastWasString = False
                    Continue While
                Case TokKind.Ident
                    Dim up As String = tk.Text.ToUpperInvariant
                    Dim nx As Integer = NextSig(t, i + 1, i1)
                    If up = "TOP" AndAlso lastSig IsNot Nothing AndAlso (lastSig.IsWord("SELECT") OrElse lastSig.IsWord("DISTINCT") OrElse lastSig.IsWord("ALL")) AndAlso nx >= 0 Then
                        Dim endTop As Integer
                        If t(nx).Kind = TokKind.LParen Then
                            endTop = MatchParen(t, nx)
                            limit = Xlate(t, nx + 1, endTop).Trim
                        Else
                            endTop = nx
                            limit = If(t(nx).Kind = TokKind.Var, Xlate(t, nx, nx + 1), t(nx).Text)
                        End If
                        Dim pc As Integer = NextSig(t, endTop + 1, i1)
                        If pc >= 0 AndAlso t(pc).IsWord("PERCENT") Then
                            ' TOP n PERCENT drops the limit altogether, so every row comes back,
                            ' whereas SQL Server returns only that percentage of the rows.
                            limit = Nothing : endTop = pc
                        End If
                        i = endTop + 1
                        Continue While
                    End If
                    If nx >= 0 AndAlso t(nx).Kind = TokKind.LParen AndAlso Funcs.Contains(up) Then
                        Dim close As Integer = MatchParen(t, nx)
                        Dim args As List(Of String) = SplitArgs(t, nx + 1, close)
                        sb.Append(RewriteFunc(up, args, emittedString))
                        i = close + 1
                        lastSig = t(close)
                        lastWasString = emittedString
                        Continue While
                    End If
                    ' db..table, db.dbo.table, dbo.table; db..SYSOBJECTS lists the database's tables, sys.databases the databases
                    Dim d1 As Integer = i + 1
                    If up = "SYS" AndAlso d1 + 1 < i1 AndAlso t(d1).Kind = TokKind.Dot AndAlso t(d1 + 1).IsWord("DATABASES") Then
                        sb.Append("(SELECT SCHEMA_NAME AS name FROM information_schema.SCHEMATA) AS `databases`")
                        i = d1 + 2
                        lastSig = t(d1 + 1)
                        Continue While
                    End If
                    If d1 + 2 < i1 AndAlso t(d1).Kind = TokKind.Dot AndAlso t(d1 + 1).Kind = TokKind.Dot AndAlso t(d1 + 2).IsWord("SYSOBJECTS") Then
                        sb.Append("(SELECT TABLE_NAME AS NAME, 'U' AS TYPE FROM information_schema.TABLES WHERE TABLE_SCHEMA='" & Unquote(tk.Text).ToLowerInvariant & "') AS SYSOBJECTS")
                        i = d1 + 3
                        lastSig = t(d1 + 2)
                        Continue While
                    End If
                    If d1 + 2 < i1 AndAlso t(d1).Kind = TokKind.Dot AndAlso t(d1 + 1).Kind = TokKind.Dot AndAlso t(d1 + 2).Kind = TokKind.Ident Then
                        sb.Append(tk.Text).Append(".")
                        i = d1 + 2
                        lastSig = t(d1 + 1)
                        Continue While
                    End If
                    If (up = "DBO" OrElse up = "`DBO`") AndAlso d1 < i1 AndAlso t(d1).Kind = TokKind.Dot AndAlso lastSig IsNot Nothing AndAlso lastSig.Kind = TokKind.Dot Then
                        i = d1 + 1
                        Continue While
                    End If
                    If (up = "DBO" OrElse up = "`DBO`") AndAlso d1 + 1 < i1 AndAlso t(d1).Kind = TokKind.Dot AndAlso t(d1 + 1).Kind = TokKind.Ident Then
                        i = d1 + 1
                        Continue While
                    End If
                    ' A name or alias that MariaDB reserves and T-SQL does not (AS Div) is quoted.
                    If MariaDbReserved.Contains(up) AndAlso Not (nx >= 0 AndAlso t(nx).Kind = TokKind.LParen) Then
                        sb.Append("`").Append(tk.Text).Append("`")
                    Else
                        sb.Append(tk.Text)
                    End If
                Case Else
                    sb.Append(tk.Text)
            End Select
            lastSig = tk
            lastWasString = emittedString
            i += 1
        End While
        If limit IsNot Nothing Then sb.Append(" LIMIT ").Append(limit) : hadTop = True
        Return sb.ToString
    End Function

    Private Shared Function IsHint(word As String) As Boolean
        Select Case word.ToUpperInvariant
            Case "NOLOCK", "READUNCOMMITTED", "ROWLOCK", "UPDLOCK", "HOLDLOCK", "TABLOCK", "READPAST"
                Return True
        End Select
        Return False
    End Function

    Private Function SplitArgs(t As List(Of Tok), i0 As Integer, i1 As Integer) As List(Of String)
        Dim r As New List(Of String)
        Dim depth As Integer = 0
        Dim s As Integer = i0
        For j As Integer = i0 To i1
            If j = i1 OrElse (depth = 0 AndAlso t(j).Kind = TokKind.Comma) Then
                Dim a As String = Xlate(t, s, j).Trim
                If a <> "" OrElse j <> i1 OrElse r.Count > 0 Then r.Add(a)
                s = j + 1
            ElseIf t(j).Kind = TokKind.LParen Then
                depth += 1
            ElseIf t(j).Kind = TokKind.RParen Then
                depth -= 1
            End If
        Next
        Return r
    End Function

    Private Shared ReadOnly Funcs As New HashSet(Of String)(New String() {
        "ISNULL", "GETDATE", "CONVERT", "CAST", "DATEADD", "DATEDIFF", "LEN", "CHARINDEX", "SCOPE_IDENTITY",
        "LEFT", "RIGHT", "SUBSTRING", "LTRIM", "RTRIM", "REPLACE", "UPPER", "LOWER"})

    ''' <summary>Words MariaDB reserves that T-SQL neither reserves nor uses as keywords: in T-SQL they are names.</summary>
    Private Shared ReadOnly MariaDbReserved As New HashSet(Of String)(New String() {
        "ACCESSIBLE", "ANALYZE", "BOTH", "CHANGE", "CONDITION", "DATABASES", "DELAYED", "DESCRIBE", "DISTINCTROW", "DIV", "DUAL",
        "EACH", "ELSEIF", "EXPLAIN", "FORCE", "GENERAL", "IGNORE", "INOUT", "ITERATE", "KEYS", "LEADING", "LEAVE",
        "LIMIT", "LINES", "LOCK", "LONG", "LOOP", "MATCH", "MAXVALUE", "MOD", "OPTIMIZE", "OUT", "POSITION", "PURGE", "READS",
        "REGEXP", "RELEASE", "RENAME", "REPEAT", "REQUIRE", "RLIKE", "SCHEMAS", "SEPARATOR", "SHOW", "SIGNAL", "SLOW", "SQL",
        "SSL", "STARTING", "TERMINATED", "TRAILING", "UNDO", "UNLOCK", "USAGE", "WRITE", "XOR"})

    Private Shared ReadOnly StringFuncs As New HashSet(Of String)(New String() {
        "LEFT", "RIGHT", "SUBSTRING", "LTRIM", "RTRIM", "REPLACE", "UPPER", "LOWER"})

    Private Shared Function DatePart(part As String) As String
        Select Case Unquote(part).ToUpperInvariant
            Case "YY", "YYYY", "YEAR" : Return "YEAR"
            Case "QQ", "Q", "QUARTER" : Return "QUARTER"
            Case "MM", "M", "MONTH" : Return "MONTH"
            Case "WK", "WW", "WEEK" : Return "WEEK"
            Case "HH", "HOUR" : Return "HOUR"
            Case "MI", "N", "MINUTE" : Return "MINUTE"
            Case "SS", "S", "SECOND" : Return "SECOND"
            Case "MS", "MILLISECOND" : Return "MILLISECOND"
            ' Any date part not listed falls through to DAY. For example, DATEADD(mcs, 5, d) adds
            ' five days here, while SQL Server adds microseconds, and it rejects a date part it
            ' does not know.
            Case Else : Return "DAY"
        End Select
    End Function

    ''' <summary>The DATE_FORMAT pattern of a CONVERT style.</summary>
    Private Shared Function StyleFormat(style As String) As String
        Select Case style.Trim
            Case "120", "20" : Return "%Y-%m-%d %H:%i:%s"
            Case "121", "21" : Return "%Y-%m-%d %H:%i:%s.%f"
            Case "23" : Return "%Y-%m-%d"
            Case "112" : Return "%Y%m%d"
            Case "12" : Return "%y%m%d"
            Case "108", "8", "24" : Return "%H:%i:%s"
            Case "102" : Return "%Y.%m.%d"
            Case "111" : Return "%Y/%m/%d"
            Case "101" : Return "%m/%d/%Y"
            Case "114" : Return "%H:%i:%s:%f"
        End Select
        ' A style not listed here, such as 103, yields Nothing, so ConvertTo gives a plain CAST AS
        ' CHAR and the style is ignored. SQL Server formats the value by that style.
        Return Nothing
    End Function

    ''' <summary>A T-SQL type name as a MariaDB CAST target; Nothing for a character type.</summary>
    Private Shared Function CastType(type As String, ByRef charLen As String) As String
        Dim ty As String = type.Trim
        Dim baseName As String = ty
        Dim p As Integer = ty.IndexOf("("c)
        Dim arg As String = ""
        If p >= 0 Then
            baseName = ty.Substring(0, p).Trim
            arg = ty.Substring(p + 1).TrimEnd(")"c, " "c).Trim
        End If
        charLen = Nothing
        Select Case Unquote(baseName).ToUpperInvariant
            Case "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "TEXT", "NTEXT"
                If arg <> "" AndAlso Not arg.Equals("MAX", StringComparison.OrdinalIgnoreCase) Then charLen = arg
                Return Nothing
            Case "INT", "INTEGER", "BIGINT", "SMALLINT", "TINYINT" : Return "SIGNED"
            Case "BIT" : Return "BIT"
            Case "DATETIME", "SMALLDATETIME", "DATETIME2" : Return "DATETIME"
            Case "DATE" : Return "DATE"
            Case "TIME" : Return "TIME"
            Case "FLOAT", "REAL" : Return "DOUBLE"
            Case "MONEY", "SMALLMONEY" : Return "DECIMAL(19,4)"
            Case "DECIMAL", "NUMERIC" : Return If(arg = "", "DECIMAL(18,0)", "DECIMAL(" & arg & ")")
            Case "VARBINARY", "BINARY", "IMAGE" : Return "BINARY"
        End Select
        ' Any type not matched above, such as UNIQUEIDENTIFIER or SQL_VARIANT, becomes a CAST AS
        ' CHAR that is not marked as a string. SQL Server converts to the named type, or fails for
        ' a type it does not have.
        Return "CHAR"
    End Function

    Private Shared Function ConvertTo(type As String, x As String, style As String, ByRef isString As Boolean) As String
        Dim charLen As String = Nothing
        Dim ct As String = CastType(type, charLen)
        isString = ct Is Nothing
        ' The BIT result compares the value with 0. A string such as 'TRUE', which SQL Server
        ' converts to 1, goes through MariaDB's numeric comparison instead.
        If ct = "BIT" Then Return "((" & x & ")<>0)"
        If ct IsNot Nothing Then Return "CAST(" & x & " AS " & ct & ")"
        Dim fmt As String = If(style Is Nothing, Nothing, StyleFormat(style))
        Dim s As String = If(fmt Is Nothing, "CAST(" & x & " AS CHAR)", If(fmt.StartsWith("%H"), "TIME_FORMAT(", "DATE_FORMAT(") & x & ", '" & fmt & "')")
        If fmt IsNot Nothing AndAlso fmt.EndsWith("%f") Then s = "LEFT(" & s & ", CHAR_LENGTH(" & s & ")-3)"
        If charLen IsNot Nothing Then s = "LEFT(" & s & ", " & charLen & ")"
        Return s
    End Function

    Private Shared Function RewriteFunc(name As String, a As List(Of String), ByRef isString As Boolean) As String
        isString = StringFuncs.Contains(name)
        Dim arg0 As String = If(a.Count > 0, a(0), "")
        Select Case name
            Case "ISNULL"
                isString = a.Count > 1 AndAlso a(1).StartsWith("'")
                Return "IFNULL(" & String.Join(", ", a) & ")"
            Case "GETDATE" : Return "NOW(3)"
            Case "SCOPE_IDENTITY" : Return "LAST_INSERT_ID()"
            Case "LEN" : Return "CHAR_LENGTH(RTRIM(" & arg0 & "))"
            Case "CHARINDEX" : Return "LOCATE(" & String.Join(", ", a) & ")"
            Case "CONVERT"
                Return ConvertTo(arg0, a(1), If(a.Count > 2, a(2), Nothing), isString)
            Case "CAST"
                Dim m As Integer = arg0.LastIndexOf(" AS ", StringComparison.OrdinalIgnoreCase)
                If m < 0 Then Return "CAST(" & arg0 & ")"
                Return ConvertTo(arg0.Substring(m + 4), arg0.Substring(0, m), Nothing, isString)
            Case "DATEADD"
                Dim unit As String = DatePart(arg0)
                If unit = "MILLISECOND" Then Return "DATE_ADD(" & a(2) & ", INTERVAL (" & a(1) & ")*1000 MICROSECOND)"
                Return "DATE_ADD(" & a(2) & ", INTERVAL (" & a(1) & ") " & unit & ")"
            Case "DATEDIFF"
                ' SQL Server counts the boundaries crossed between the two dates.
                Dim x As String = a(1), y As String = a(2)
                Select Case DatePart(arg0)
                    Case "YEAR" : Return "(YEAR(" & y & ")-YEAR(" & x & "))"
                    Case "QUARTER" : Return "((YEAR(" & y & ")*4+QUARTER(" & y & "))-(YEAR(" & x & ")*4+QUARTER(" & x & ")))"
                    Case "MONTH" : Return "((YEAR(" & y & ")*12+MONTH(" & y & "))-(YEAR(" & x & ")*12+MONTH(" & x & ")))"
                    Case "WEEK" : Return "FLOOR((TO_DAYS(" & y & ")-DAYOFWEEK(" & y & ")-TO_DAYS(" & x & ")+DAYOFWEEK(" & x & "))/7)"
                    Case "HOUR" : Return "TIMESTAMPDIFF(HOUR, DATE_FORMAT(" & x & ", '%Y-%m-%d %H:00:00'), DATE_FORMAT(" & y & ", '%Y-%m-%d %H:00:00'))"
                    Case "MINUTE" : Return "TIMESTAMPDIFF(MINUTE, DATE_FORMAT(" & x & ", '%Y-%m-%d %H:%i:00'), DATE_FORMAT(" & y & ", '%Y-%m-%d %H:%i:00'))"
                    ' TIMESTAMPDIFF counts whole elapsed seconds, so 00:00:00.9 to 00:00:01.1
                    ' gives 0 here. SQL Server counts the second boundary crossed and gives 1, and
                    ' the millisecond case below differs in the same way.
                    Case "SECOND" : Return "TIMESTAMPDIFF(SECOND, " & x & ", " & y & ")"
                    Case "MILLISECOND" : Return "(TIMESTAMPDIFF(MICROSECOND, " & x & ", " & y & ") DIV 1000)"
                    Case Else : Return "DATEDIFF(" & y & ", " & x & ")"
                End Select
        End Select
        Return name & "(" & String.Join(", ", a) & ")"
    End Function

    ''' <summary>A parameter value written as a MariaDB literal of its type.</summary>
    Public Shared Function Literal(v As Object) As String
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return "NULL"
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is DateTime Then Return "CAST('" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss.ffffff", CultureInfo.InvariantCulture) & "' AS DATETIME(6))"
        If TypeOf v Is TimeSpan Then Return "'" & CType(v, TimeSpan).ToString("c", CultureInfo.InvariantCulture) & "'"
        If TypeOf v Is Byte() Then
            Dim b As Byte() = CType(v, Byte())
            If b.Length = 0 Then Return "''"
            Return "X'" & Convert.ToHexString(b) & "'"
        End If
        If TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End If
        Return "'" & v.ToString.Replace("'", "''") & "'"
    End Function
#End Region
End Class
