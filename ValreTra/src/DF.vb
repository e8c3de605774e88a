Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Math
Imports System.Web

Public NotInheritable Class DF

    ''' <summary>
    ''' Process-wide switch read by the six-argument fnErrorReport overload. When it is True, every
    ''' report from this class and from DBCONN is shown to the user in a message box and nothing is
    ''' written to the error table. Because it is Shared, setting it once affects all later reports.
    ''' </summary>
    Public Shared blnAdminTF As Boolean = False
    ''' <summary>
    ''' Filler appended to a key that is shorter than the value in fnReturnEncrypt and
    ''' fnReturnDecrypt, so the key can then be cut to the value's length. It adds 62 characters, so
    ''' a value longer than the key plus 62 makes the Substring call throw.
    ''' </summary>
    Private Shared strKeyAdd As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
    ''' <summary>
    ''' Address of the first XML document that fnInitProgramUpdate reads. It must hold a Project
    ''' table whose rows carry CodeName, ProjectName and XmlAddress columns.
    ''' </summary>
    Private Shared TalnemexProgramInfo As String = "http://www.velsaza.example/AutoUpdate/UpdateSchedule.xml"

#Region " Enum Defined "
    ''' <summary>
    ''' Chooses what fnValidListSelect counts: SelectedItemsCount checks the selected rows, and any
    ''' other value checks the checked rows.
    ''' </summary>
    Public Enum ValidListItem
        SelectedItemsCount
        CheckedItemsCount
    End Enum

    ''' <summary>
    ''' Picks which CodeItems field fnCodeCurrentValue returns. The values start at 1, so an
    ''' uninitialised 0 falls through to the Case Else there and yields the display text.
    ''' </summary>
    Public Enum ComboValueType
        TextData = 1
        CodeData = 2
        CodeData2 = 3
        CodeData3 = 4
    End Enum

    '메세지 박스 사용을 위한 타입
    Public Enum MessageType
        ''' <summary>
        ''' Drives fnMessageBox. The Question types, MsgClose and MsgEtcQuestion return True only
        ''' when the user answers Yes. The Complite and Fail types return True after an information
        ''' box. MsgEtcInformation and MsgEtcExclamation return False.
        ''' </summary>
        MsgQuestionDelete = 0
        MsgQuestionModify = 1
        MsgQuestionInsert = 2
        MsgCompliteDelete = 3
        MsgCompliteModify = 4
        MsgCompliteInsert = 5
        MsgFailDelete = 6
        MsgFailModify = 7
        MsgFailInsert = 8
        MsgClose = 9
        MsgEtcInformation = 10
        MsgEtcExclamation = 11
        MsgEtcQuestion = 12
        MsgZDemoError = 13
    End Enum


    ''' <summary>
    ''' Patterns for fnFormatDate. The names do not always match the output: YMD gives eight digits
    ''' with no separators, YYYYMM appends Korean year and month units, and the tt patterns use the
    ''' 12-hour clock with the current culture's AM/PM designator.
    ''' </summary>
    Public Enum DateFormat
        yyMMdd = 1
        yyMMddtthhmm = 2
        tthhmm = 3
        MMddHHmm = 4
        HHmm = 5
        yyyyMMdd = 6
        MMdd = 7
        MMddHHmmss = 8
        YMD = 9
        HHmmss = 10
        YYYYMM = 11
        mmss = 12
        yyMMddHHmm = 13
        yyyyMMddHHmm = 14
        yyyyMMdd_dw = 15
        MMdd_dw = 16
        yyyyMMddtthhmm = 17
    End Enum

    ''' <summary>
    ''' Selects the weekday name set used by fnFormatDateWeekday: short or long Korean, short or
    ''' long English.
    ''' </summary>
    Public Enum FormatWeek
        Kor = 1
        KorLong = 2
        Eng = 3
        EngLong = 4
    End Enum


    ''' <summary>
    ''' Which ListView rows fnExcelOutput writes: every item, only the checked ones, or only the
    ''' selected ones. The header row is written in every case.
    ''' </summary>
    Public Enum enExcelOutput
        All = 1
        Checked = 2
        Selected = 3
    End Enum


    ''' <summary>
    ''' Selects the tracking page opened by fnViewLogisInfo; the string overload maps display names
    ''' onto these values.
    ''' </summary>
    Public Enum LogisCompany
        SamsungHTH = 1
        Hanjin = 2
        Logen = 3
    End Enum

#End Region


#Region " New Add Error Report function "
    ''' <summary>
    ''' Shortest form: takes the message and stack trace from the exception and leaves the memo
    ''' empty, then goes through the overload that reads blnAdminTF.
    ''' </summary>
    Public Shared Sub fnErrorReport(ByVal strProgram As String, ByVal strVersion As String, _
                            ByVal strSender As String, ByVal ex As System.Exception)
        fnErrorReport(strProgram, strVersion, strSender, ex.Message, ex.StackTrace, "")
    End Sub

    ''' <summary>
    ''' Supplies the shared blnAdminTF as isAdmin, so callers that pass no flag follow the
    ''' process-wide setting.
    ''' </summary>
    Public Shared Sub fnErrorReport(ByVal strProgram As String, ByVal strVersion As String, _
                            ByVal strSender As String, ByVal strExMessage As String, _
                            ByVal strExTrann As String, ByVal strEtcMemo As String)

        fnErrorReport(blnAdminTF, strProgram, strVersion, strSender, strExMessage, strExTrann, strEtcMemo)
    End Sub

    ''' <summary>
    ''' A report goes one of three ways: it is shown to the user in admin mode, dropped (or replaced
    ''' by a printer notice) for known transient messages, or inserted into the error table through
    ''' a stored procedure. Nothing escapes from the database path as an exception, so callers can
    ''' report from inside their own Catch blocks.
    ''' </summary>
    Public Shared Sub fnErrorReport(ByVal isAdmin As Boolean, ByVal strProgram As String, ByVal strVersion As String, _
                                    ByVal strSender As String, ByVal strExMessage As String, _
                                    ByVal strExTrann As String, ByVal strEtcMemo As String)
        ' In admin mode the four fields are framed as [Name][value] with a pilcrow after each. The
        ' method exits before any filtering or database work.
        If isAdmin Then
            MsgBox(strProgram & " " & strVersion & vbCrLf & vbCrLf _
                    & "[Sender][" & strSender & "]¶" & vbCrLf & vbCrLf _
                    & "[Message][" & strExMessage & "]¶" & vbCrLf & vbCrLf _
                    & "[ExTrace][" & strExTrann & "]¶" & vbCrLf & vbCrLf _
                    & "[EtcMemo][" & strEtcMemo & "]", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '오류 내용별로 로그를 쌓지 않는다.
        If InStr(strExMessage, "일반 네트워크 오류가 발생했습니다") > 0 Or InStr(strExMessage, "General network error") > 0 _
            Or InStr(strExMessage, "Timeout expired") > 0 Or InStr(strExMessage, "작업 시간을 초과") > 0 _
            Or InStr(strExMessage, "제한 시간이 만료되었습니다") > 0 Or InStr(strExMessage, "SQL Server에 연결을 설정") > 0 _
            Or InStr(strExMessage, "The operation has timed-out") > 0 Or InStr(strExMessage, "provider: TCP Provider, error: 0") > 0 _
            Or InStr(strExMessage, "ORA-12170: TNS:") > 0 Or InStr(strExMessage, "provider: TCP 공급자, error: 0") > 0 _
            Or InStr(strExMessage, "A generic error occurred in GDI+") > 0 Or InStr(strExMessage, "GDI+에서 일반 오류가 발생했습니다") > 0 Then
            ' A message containing any of the fragments above, in English or Korean wording, is
            ' dropped without a record. These are network, timeout, connection and GDI+ failures,
            ' and recording a lost connection would itself need that connection.
            Exit Sub
        ElseIf InStr(strExMessage, "No printers") > 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터를 설치해 주세요.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Each report builds its own connection from DBCONN.ConnectionString, so the caller's
        ' connection and its open or closed state play no part.
        Dim SqlConn As New SqlConnection(DBCONN.ConnectionString)
        Dim query As SqlCommand = SqlConn.CreateCommand
        Try
            query.CommandType = CommandType.StoredProcedure
            ' The three-part name fixes the target database whatever Initial Catalog the
            ' connection string names.
            query.CommandText = "VelsazaSolution..SP_Program_ErrorReports_INSERT"

            With query.Parameters
                .Clear()
                .Add("@ProgramName", SqlDbType.VarChar).Value = strProgram
                ' Local address from DNS. fnReturnIPAddress returns an empty string when the
                ' lookup fails, so a report is still written.
                .Add("@ComputerIP", SqlDbType.VarChar).Value = fnGetIPAddress()
                .Add("@Sender", SqlDbType.VarChar).Value = strSender
                .Add("@Message", SqlDbType.VarChar).Value = strExMessage
                .Add("@Trace", SqlDbType.VarChar).Value = strExTrann
                .Add("@Version", SqlDbType.VarChar).Value = strVersion
                ' This path has no user or admin context: UserKey is always 0 and AdminCode is
                ' empty.
                .Add("@UserKey", SqlDbType.Int).Value = 0
                .Add("@EtcMemo", SqlDbType.VarChar).Value = strEtcMemo
                .Add("@AdminCode", SqlDbType.VarChar).Value = ""
            End With

            ' Opened only after all parameters are set; the single ExecuteNonQuery is the only
            ' round trip.
            SqlConn.Open()
            query.ExecuteNonQuery()
        Catch ex As Exception

        Finally
            ' Runs after success and failure alike. A failure while writing the report is
            ' swallowed by the empty Catch, so reporting never throws.
            SqlConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Entry point used across this class and DBCONN; adds an empty memo.
    ''' </summary>
    Public Shared Sub fnErrorReportNcontrol(ByVal strSender As String, ByVal ex As System.Exception)
        fnErrorReportNcontrol(strSender, ex, "")
    End Sub

    ''' <summary>
    ''' Product name and version come from the running assembly's information, so each report
    ''' identifies the program that raised it.
    ''' </summary>
    Public Shared Sub fnErrorReportNcontrol(ByVal strSender As String, ByVal ex As System.Exception, ByVal EtcMemo As String)
        fnErrorReport(My.Application.Info.ProductName, _
                        My.Application.Info.Version.ToString, _
                        strSender, ex.Message, ex.StackTrace, EtcMemo)
    End Sub

    ''' <summary>
    ''' For conditions that are not exceptions: no stack trace and no memo. fnGetRandom uses it.
    ''' </summary>
    Public Shared Sub fnErrorReportNcontrol(ByVal strSender As String, ByVal strMessage As String)
        fnErrorReport(My.Application.Info.ProductName, _
                        Application.ProductVersion, _
                        strSender, strMessage, "", "")
    End Sub

#End Region

#Region " New Add Format function "
    ''' <summary>
    ''' Style 1 of fnReturnMoney: commas are removed, and an empty or non-numeric result becomes
    ''' "0". For example "1,234" gives "1234", while "12.5" comes back as "12.5" because only commas
    ''' are stripped, not decimals.
    ''' </summary>
    Public Shared Function fnFormatInteger(ByVal Value As String) As String
        fnFormatInteger = fnReturnMoney(1, Value, 0)
    End Function

    ''' <summary>
    ''' Up to two decimals with no trailing zeros: "1234.5" gives "1,234.5" and "1234" gives
    ''' "1,234", since a decimal point with no digits after it is left out.
    ''' </summary>
    Public Shared Function fnFormatComma(ByVal Value As String) As String
        fnFormatComma = fnReturnMoney(2, Value, 2)
    End Function


    ''' <summary>
    ''' UnderDotCount is the largest number of decimals kept, with rounding: ("1234.567", 1) gives
    ''' "1,234.6".
    ''' </summary>
    Public Shared Function fnFormatComma(ByVal Value As String, ByVal UnderDotCount As Integer) As String
        fnFormatComma = fnReturnMoney(2, Value, UnderDotCount)
    End Function

    ''' <summary>
    ''' With blnViewZero False, a value made only of '0' characters (the empty string included)
    ''' gives "" rather than "0". "0.0" still gives "0", because its dot survives the Replace.
    ''' </summary>
    Public Shared Function fnFormatComma(ByVal Value As String, ByVal UnderDotCount As Integer, ByVal blnViewZero As Boolean) As String
        If Not blnViewZero And Value.Replace("0", "").Length = 0 Then
            Return ""
        End If
        fnFormatComma = fnReturnMoney(2, Value, UnderDotCount)
    End Function

    ''' <summary>
    ''' blnForeZero makes the decimals fixed rather than optional: ("5", 2, True, True) gives
    ''' "5.00", where the False form gives "5".
    ''' </summary>
    Public Shared Function fnFormatComma(ByVal Value As String, ByVal UnderDotCount As Integer, ByVal blnViewZero As Boolean, ByVal blnForeZero As Boolean) As String
        If Not blnViewZero And Value.Replace("0", "").Length = 0 Then
            Return ""
        End If
        fnFormatComma = fnReturnMoney(2, Value, UnderDotCount, blnForeZero)
    End Function

    ''' <summary>
    ''' Defaults to optional decimals by passing False for blnForeZero.
    ''' </summary>
    Public Shared Function fnReturnMoney(ByVal wkstyle As Integer, ByVal wkmoney As String, ByVal UnderDotCount As Integer) As String
        Return fnReturnMoney(wkstyle, wkmoney, UnderDotCount, False)
    End Function

    ''' <summary>
    ''' wkstyle 1 strips commas and 2 adds them; any other style returns the initial "". The outer
    ''' Catch returns the input unchanged, while each inner Catch gives "0".
    ''' </summary>
    Public Shared Function fnReturnMoney(ByVal wkstyle As Integer, ByVal wkmoney As String, ByVal UnderDotCount As Integer, ByVal blnForeZero As Boolean) As String
        fnReturnMoney = ""
        Try
            Select Case wkstyle
                Case 1
                    Try
                        ' Only commas are removed; the remaining text must pass IsNumeric or the
                        ' result is "0".
                        fnReturnMoney = wkmoney.Replace(",", "")
                        If fnReturnMoney.Length = 0 Then
                            fnReturnMoney = "0"
                        End If

                        If Not IsNumeric(fnReturnMoney) Then
                            fnReturnMoney = "0"
                        End If
                    Catch ex As System.Exception
                        fnReturnMoney = "0"
                    End Try
                Case 2
                    Try
                        ' Non-numeric text, including the empty string, gives "0" before any
                        ' formatting.
                        If Not IsNumeric(wkmoney) Then
                            fnReturnMoney = "0"
                            Exit Try
                        End If

                        ' The exact text "0" short-cuts to "0". Other zero spellings such as
                        ' "0.00" go through Format and also end as "0".
                        If Trim(wkmoney) = "" Or wkmoney = "0" Then
                            fnReturnMoney = "0"
                        Else
                            If blnForeZero Then
                                ' The pattern is "#,##0." followed by UnderDotCount zeros, e.g.
                                ' "#,##0.00" for 2, which turns 1234.5 into "1,234.50".
                                fnReturnMoney = Format(Val(CDbl(wkmoney)), "#,##0." & StrDup(UnderDotCount, "0")).ToString
                            Else
                                ' Same with '#' places: "#,##0.##" turns 1234.5 into "1,234.5".
                                ' With UnderDotCount 0 the pattern ends in a bare point and no
                                ' decimals appear.
                                fnReturnMoney = Format(Val(CDbl(wkmoney)), "#,##0." & StrDup(UnderDotCount, "#")).ToString
                            End If
                        End If
                    Catch ex As System.Exception
                        fnReturnMoney = "0"
                    End Try
            End Select
        Catch ex As System.Exception
            fnReturnMoney = wkmoney
        End Try
    End Function

#End Region

#Region " New add show Form function "
    ''' <summary>
    ''' Keeps at most one MDI child per form class. A child of the same runtime type is brought
    ''' forward and paramForm is left unshown; only when none matches does paramForm become a child.
    ''' Matching is by type, not instance, so two forms of one class with different data cannot be
    ''' open together this way.
    ''' </summary>
    Public Shared Sub fnAddUniqueForm(ByVal mdiForm As Form, ByVal paramForm As Form)
        Dim blnExist As Boolean = False
        Dim W_Form As Form
        Try
            For Each W_Form In mdiForm.MdiChildren
                If W_Form.GetType Is paramForm.GetType Then
                    blnExist = True
                    W_Form.Show()
                    W_Form.Activate()

                    ' Leaving here means the caller's new paramForm is never shown or given a
                    ' parent; it stays the caller's to keep or drop.
                    Exit Sub
                End If
            Next
            ' MdiParent is set before Show so the form opens inside the parent's client area.
            paramForm.MdiParent = mdiForm
            paramForm.Show()
        Catch ex As System.Exception
            fnErrorReportNcontrol("AddUniqueForm", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the first MDI child whose type matches TargetForm, which under fnAddUniqueForm is the
    ''' only one. A minimized owner is then brought back.
    ''' </summary>
    Public Shared Sub fnFormCloseMyself(ByVal TargetForm As Form, ByVal OwnerForm As Form)
        Dim W_Form As Form
        Try
            '자신을 종료한다.
            For Each W_Form In OwnerForm.MdiChildren
                If W_Form.GetType Is TargetForm.GetType Then
                    W_Form.Close()
                    Exit For
                End If
            Next

            ' Restores to maximized, not to normal, whatever the owner's size was before
            ' minimizing.
            If OwnerForm.WindowState = FormWindowState.Minimized Then
                OwnerForm.WindowState = FormWindowState.Maximized
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnFormCloseMyself", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same one-per-type rule as fnAddUniqueForm, but for owned top-level windows: matching scans
    ''' OwnedForms, and a new form gets Owner instead of MdiParent.
    ''' </summary>
    Public Shared Sub fnAddUniqueFormOut(ByVal mdiForm As Form, ByVal paramForm As Form)
        Dim blnExist As Boolean = False
        Dim W_Form As Form
        Try
            For Each W_Form In mdiForm.OwnedForms
                If W_Form.GetType Is paramForm.GetType Then
                    blnExist = True
                    W_Form.Show()
                    W_Form.Activate()

                    Exit Sub
                End If
            Next
            paramForm.Owner = mdiForm
            paramForm.Show()
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnAddUniqueFormOut", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Counterpart of fnFormCloseMyself for owned windows. The owner is again restored as maximized
    ''' when minimized.
    ''' </summary>
    Public Shared Sub fnFormCloseMyselfOut(ByVal TargetForm As Form, ByVal OwnerForm As Form)
        Dim W_Form As Form
        Try
            '자신을 종료한다.
            For Each W_Form In OwnerForm.OwnedForms
                If W_Form.GetType Is TargetForm.GetType Then
                    W_Form.Close()
                    Exit For
                End If
            Next

            If OwnerForm.WindowState = FormWindowState.Minimized Then
                OwnerForm.WindowState = FormWindowState.Maximized
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnFormCloseMyselfOut", ex)
        End Try
    End Sub

#End Region

#Region " New Add View Form function "

    ''' <summary>
    ''' Shows frmViewMap modally with the two address lines and blocks until it closes. Returns True
    ''' whatever happens in the dialog.
    ''' </summary>
    Public Shared Function fnViewMap(ByVal strAddress1 As String, ByVal strAddress2 As String) As Boolean
        Dim frmView As New frmViewMap(strAddress1, strAddress2)
        frmView.ShowDialog()
        Return True
    End Function

#End Region

#Region " New Add Main Security Function "

    ''' <summary>
    ''' Hashes the UTF-16 little-endian bytes of the text, so "A" hashes the two bytes 41 00, and
    ''' returns 32 uppercase hex digits. The same text gives a different hash here than in
    ''' fnReturnWebMD5, which hashes ASCII bytes and returns lowercase.
    ''' </summary>
    Public Shared Function fnReturnMD5(ByVal _str As String) As String

        ' 입력 문자열을 바이트 배열로 변환
        Dim bytValue() As Byte = fnConvertStringToByteArray(_str)

        ' MD5 암호화
        Dim bytHash() As Byte = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm).ComputeHash(bytValue)

        ' 바이트 배열을 문자열로 변환
        Dim strHash As String = BitConverter.ToString(bytHash).Replace("-", "")

        Return strHash
    End Function

    Private Shared Function fnConvertStringToByteArray(ByVal s As String) As Byte()


        ' Two bytes per character, low byte first, with no byte-order mark.
        Return New Text.UnicodeEncoding().GetBytes(s)

    End Function

    ''' <summary>
    ''' Hashes the ASCII bytes and returns 32 lowercase hex digits. Characters outside ASCII, Korean
    ''' included, are each encoded as '?' before hashing, so strings that differ only in non-ASCII
    ''' characters at the same positions hash alike.
    ''' </summary>
    Public Shared Function fnReturnWebMD5(ByVal strKey As String) As String

        Dim sMD5 As New MD5CryptoServiceProvider
        Dim sHexString As Byte()

        '입력된 문자열을 암호화 한다.
        sHexString = sMD5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(strKey))

        '입력된 암호화 문자열을 16진수로 변환하여 소문자 설정후 반환 
        Return BitConverter.ToString(sHexString).Replace("-", "").ToLower

    End Function
#End Region

#Region " New Encrypt Function "

    ''' <summary>
    ''' Reversible text scrambling under a key, undone by fnReturnDecrypt. Each character's code
    ''' plus the code of the key character at the same position becomes a three-digit number. Each
    ''' digit d at position i of the joined digits becomes Chr(d + 65 + i), and the result is
    ''' reversed, so the output is three times the input length. Example with value "AB" and key
    ''' "xy": 65+120 = 185 and 66+121 = 187 give "185187", the shifted digits give "BJHEMM", and
    ''' reversing gives "MMEHJB".
    ''' </summary>
    Public Shared Function fnReturnEncrypt(ByVal Value As String, ByVal Key As String) As String
        Dim Result As String
        Dim ArrKey() As Char
        Dim ArrValue() As Char
        Dim TempVal As String = ""
        Dim Total As String = ""
        Dim KeyCount As Integer = 0
        Dim Count As Integer = 0
        Result = ""


        ' Padding happens only when the value is longer than the key; a key at least as long is
        ' used as is.
        If Value.Length > Key.Length Then
            Key &= strKeyAdd
        End If

        ' Cut so that character i of the value always meets character i of the key.
        Key = Key.Substring(0, Value.Length)

        ArrKey = Key.ToCharArray

        For Each Ch As Char In Value.ToCharArray
            TempVal = Ch
            ' Asc returns the code in the system ANSI code page. The three-digit padding below
            ' holds when both codes are single-byte, since 255 + 255 = 510.
            TempVal = Asc(TempVal) + Asc(ArrKey(Count))
            ' Left-padded to three digits so fnReturnDecrypt can regroup the digit string in
            ' threes; e.g. 98 becomes "098".
            Total &= TempVal.PadLeft(3, "0")

            Count += 1
        Next
        Count = 0
        For Each Ch As Char In Total.ToCharArray
            TempVal = Ch
            ' Each digit moves up by 65 plus its position, so digit 0 at position 0 becomes 'A'
            ' and the same digit further along becomes a later letter.
            TempVal = CType(TempVal, Integer) + 65 + Count
            Result &= Chr(CType(TempVal, Integer))
            Count += 1
        Next


        ArrValue = Result.ToCharArray

        ' Reversing is the last step here, so fnReturnDecrypt reverses first.
        Array.Reverse(ArrValue)

        Result = ""

        ' Rebuilds the string from the reversed array one character at a time.
        For Each Ch As Char In ArrValue
            TempVal = Ch
            Result &= TempVal

        Next

        Return Result

    End Function

    ''' <summary>
    ''' Inverse of fnReturnEncrypt. It reverses the text, turns each character back into a digit by
    ''' subtracting 65 and its position, regroups the digits in threes and subtracts the key
    ''' character's code from each group. With key "xy", "MMEHJB" gives the digits 185187; then 185
    ''' − 120 = 65 and 187 − 121 = 66, so the result is "AB".
    ''' </summary>
    Public Shared Function fnReturnDecrypt(ByVal Value As String, ByVal Key As String) As String
        Dim Result As String
        Dim ArrKey() As Char
        Dim ArrValue() As Char
        Dim TempVal As String = ""
        Dim Total As String = ""
        Dim TempAcsii As String = ""
        Dim KeyCount As Integer = 0
        Dim Count As Integer = 0
        Result = ""

        ' The value here is the ciphertext, three times the plaintext length, so the key is cut to
        ' that longer length. Padding only appends, so position i still reads the same key
        ' character as during encryption. A ciphertext longer than the key plus 62 makes the
        ' Substring throw.
        If Value.Length > Key.Length Then
            Key &= strKeyAdd
        End If

        Key = Key.Substring(0, Value.Length)
        ArrKey = Key.ToCharArray
        ArrValue = Value.ToCharArray
        ' Undoes the final reversal of fnReturnEncrypt before any arithmetic.
        Array.Reverse(ArrValue)

        For Each Ch As Char In ArrValue
            TempVal = Ch
            ' Appends the digit as text. A character not produced by fnReturnEncrypt can give a
            ' negative or multi-digit number here, which shifts every later group of three.
            Total &= Asc(TempVal) - 65 - Count
            Count += 1
        Next
        Count = 0
        For Each Ch As Char In Total.ToCharArray
            TempVal = Ch
            KeyCount += 1
            TempAcsii &= TempVal
            ' Every third digit completes one original character code.
            If KeyCount Mod 3 = 0 Then
                ' Count runs only over the first third of the cut key, which are the characters
                ' the encryption used.
                Result &= Chr(CInt(TempAcsii) - Asc(ArrKey(Count)))
                Count += 1
                TempAcsii = ""
            End If
        Next

        Return Result

    End Function

#End Region

#Region " New get IP Function "

    ''' <summary>
    ''' Returns SystemInformation.Network, which is True when any network connection is present. The
    ''' result stays False when reading it fails.
    ''' </summary>
    Public Shared Function fnGetNetworkConnected() As Boolean
        Dim blnConnected As Boolean

        Try

            blnConnected = SystemInformation.Network

        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnGetNetworkConnected", ex)
        End Try

        Return blnConnected
    End Function

    '-------------------------------------------------------------------
    '   함수: fnGetIPAddressOutside()
    '   작성일: 2017-03-18
    '   내용: 사용자의 IP 주소를 알려온다
    '   인수:   없음
    '   반환: String - IP 주소
    '-------------------------------------------------------------------
    Public Shared Function fnGetIPAddressOutside() As String
        ' Three public lookup services are tried in order, each only when the previous step left
        ' the text empty. The downloaded text, trimmed per service, is returned without checking
        ' that it is an address.
        Dim strIPAddress As String = ""

        Try

            Try
                ' The variable holds the service address before the download so a failure memo can
                ' show what was requested. It is emptied afterwards so the next service is tried.
                strIPAddress = "http://ip-check.example/index.php/welcome/myip"
                Using objWebClient As New WebClient()
                    strIPAddress = objWebClient.DownloadString(strIPAddress)
                End Using
            Catch ex As System.Exception
                fnErrorReportNcontrol("DF:fnGetIPAddressOutside", ex, "IP확인사이트1 오류/" & strIPAddress & "=http://ip-check.example/index.php/welcome/myip")
                strIPAddress = ""
            Finally

            End Try
            If strIPAddress.Length = 0 Then
                Try
                    Using objWebClient As New WebClient()
                        strIPAddress = objWebClient.DownloadString("http://www.cmyip.com/")
                    End Using
                    ' The second service's page is reduced to the text before its first '-', with
                    ' spaces, line breaks and a fixed title prefix removed. This depends on that
                    ' page's markup staying as it is.
                    strIPAddress = strIPAddress.Split("-")(0).Replace(" ", "")
                    strIPAddress = strIPAddress.Replace(vbCrLf, "")
                    strIPAddress = strIPAddress.Replace("<html><head><title>MyIPAddressIs", "")
                Catch ex As System.Exception
                    fnErrorReportNcontrol("DF:fnGetIPAddressOutside", ex, "IP확인사이트2 오류/" & strIPAddress & "=http://www.cmyip.com/")
                Finally

                End Try
            End If

            ' Tried only when the second service also left nothing. Spaces and a fixed Korean
            ' sentence around the address are stripped.
            If strIPAddress.Length = 0 Then
                Try
                    Using objWebClient As New WebClient()
                        strIPAddress = objWebClient.DownloadString("http://x-y.net/ip/")
                    End Using
                    strIPAddress = strIPAddress.Replace(" ", "")
                    strIPAddress = strIPAddress.Replace("당신의아이피는", "")
                    strIPAddress = strIPAddress.Replace("입니다.", "")
                Catch ex As System.Exception
                    fnErrorReportNcontrol("DF:fnGetIPAddressOutside", ex, "IP확인사이트2 오류/" & strIPAddress & "=http://x-y.net/ip/")
                Finally

                End Try
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnGetIPAddressOutside", ex)
        End Try

        ' Empty when every service failed; each failure was reported through fnErrorReportNcontrol
        ' with the service named in the memo.
        Return strIPAddress
    End Function

    ''' <summary>
    ''' Local address used in error reports; delegates to fnReturnIPAddress.
    ''' </summary>
    Public Shared Function fnGetIPAddress() As String
        Dim RtVal As String

        RtVal = fnReturnIPAddress()

        Return RtVal
    End Function

    ''' <summary>
    ''' Resolves this machine's own host name and walks its address list. Any failure gives an empty
    ''' string.
    ''' </summary>
    Public Shared Function fnReturnIPAddress() As String

        Dim strComputerName As String = ""
        Dim IPadd As System.Net.IPHostEntry
        Dim i As Integer
        Dim strIPAddress As String = ""

        Try
            strComputerName = System.Net.Dns.GetHostName()

            IPadd = System.Net.Dns.GetHostEntry(strComputerName)

            If IPadd.AddressList.Length > 0 Then

                For i = 0 To IPadd.AddressList.Length - 1
                    ' IPv6 link-local entries are skipped; other entries overwrite the result in
                    ' turn.
                    If Not IPadd.AddressList(i).IsIPv6LinkLocal Then
                        strIPAddress = IPadd.AddressList(i).ToString
                        ' A dot marks an IPv4-style address and ends the search. When no entry has
                        ' one, the last non-link-local entry, an IPv6 address, is returned.
                        If strIPAddress.Split(".").Length > 1 Then
                            Exit For
                        End If
                    End If
                Next

            End If


        Catch

        End Try

        Return strIPAddress
    End Function

    ''' <summary>
    ''' Returns the physical address of the last interface, in enumeration order, that has one, as
    ''' 12 hex digits with no separators. The interface list and global properties are read before
    ''' the Try, so exceptions there reach the caller.
    ''' </summary>
    Public Shared Function fnGetMacAddress() As String
        Dim adaptInst As System.Net.NetworkInformation.NetworkInterface
        Dim ipGlobalProperties As System.Net.NetworkInformation.IPGlobalProperties = System.Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()

        Dim nics As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

        Dim strMacAddress As String = ""

        Try
            For Each adaptInst In nics
                ' 물리적 주소가 없으면 제외 
                If adaptInst.GetPhysicalAddress.ToString = "" Then
                    Continue For
                End If

                ' Later interfaces overwrite earlier ones, so enumeration order, not adapter type,
                ' decides which address is returned.
                strMacAddress = adaptInst.GetPhysicalAddress.ToString
            Next
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnGetMacAddress", ex)
        End Try

        Return strMacAddress
    End Function


    ''' <summary>
    ''' UTF-8 URL encoding, after which the whole result is upper-cased, letters of the text
    ''' included: "a b" gives "A+B", not only upper-case hex escapes.
    ''' </summary>
    Public Shared Function fnGetUrlEncodeUtf8(ByVal SourceText As String) As String
        Dim strEncode As String = ""

        strEncode = HttpUtility.UrlEncode(SourceText, System.Text.Encoding.UTF8).ToUpper

        Return strEncode
    End Function

    ''' <summary>
    ''' Same as fnGetUrlEncodeUtf8 but with the system code page, so Korean text becomes that code
    ''' page's byte escapes. fnValidRealName uses this form.
    ''' </summary>
    Public Shared Function fnGetUrlEncodeDefault(ByVal SourceText As String) As String
        Dim strEncode As String = ""

        strEncode = HttpUtility.UrlEncode(SourceText, System.Text.Encoding.Default).ToUpper

        Return strEncode
    End Function
#End Region

#Region " New Return DB Field Time "
    ''' <summary>
    ''' Returns the database server's clock, or the local clock when the query fails. The connection
    ''' must be closed on entry, because it is opened here and closed in Finally. With
    ''' isSystemTimeSync True, a gap of more than two minutes either way offers to set the local
    ''' clock to the server's.
    ''' </summary>
    Public Shared Function fnReturnDbDateTime(ByVal strConn As SqlConnection, ByVal isSystemTimeSync As Boolean) As Date

        Dim qry As SqlCommand = strConn.CreateCommand
        Dim dtDBTime As Date = Now

        Try
            qry.CommandType = CommandType.Text
            qry.CommandText = "SELECT GETDATE()"

            strConn.Open()
            dtDBTime = qry.ExecuteScalar

            If isSystemTimeSync Then
                ' DateDiff counts minute boundaries crossed, so 10:00:59 against 10:03:00 counts 3
                ' and triggers the prompt although barely two minutes passed.
                If Abs(DateDiff(DateInterval.Minute, dtDBTime, Now)) > 2 Then
                    If MsgBox("현재 시간 설정에 문제가 있어 프로그램을 실행할 수 없습니다." & vbCrLf & "이 컴퓨터의 현재 시간을 인터넷 시간으로 동기화 하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        ' Read again after the dialog, since the user may have left it open for
                        ' some time.
                        dtDBTime = qry.ExecuteScalar
                        ' Setting DateString and TimeString changes the system clock and needs the
                        ' rights to do so. A failure lands in the error report, and the server
                        ' time is still returned.
                        DateString = dtDBTime.Year.ToString & "-" & dtDBTime.Month.ToString & "-" & dtDBTime.Day.ToString
                        TimeString = dtDBTime.Hour.ToString & ":" & dtDBTime.Minute.ToString & ":" & dtDBTime.Second.ToString
                    End If
                End If
            End If
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnReturnDbDateTime", ex)
        Finally
            strConn.Close()
        End Try

        fnReturnDbDateTime = dtDBTime
    End Function
#End Region

#Region " New Return Image from DB binary "
    ''' <summary>
    ''' Decodes image bytes read from the database. Returns Nothing, after reporting, when the bytes
    ''' are not an image or the array is Nothing.
    ''' </summary>
    Public Shared Function fnGetImageFromDB(ByVal arrImage As Byte()) As System.Drawing.Image
        Dim imgFromDB As System.Drawing.Image = Nothing

        Try
            ' The stream is left open because an image read by Image.FromStream needs its stream
            ' for the image's whole lifetime.
            Dim imgStream As New IO.MemoryStream(arrImage)
            Dim imgTemp As System.Drawing.Image = System.Drawing.Image.FromStream(imgStream)
            imgFromDB = imgTemp
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF::fnGetImageFromDB", ex)
        End Try

        Return imgFromDB
    End Function

#End Region

#Region " New validation function "

    ''' <summary>
    ''' Checks the 13-digit resident number checksum. Spaces and hyphens are removed, and
    ''' underscores (as left by an input mask) count as 0. The first 12 digits are weighted 2 to 9,
    ''' then 2 to 5, and the last digit must equal (11 − sum mod 11) mod 10. For a weighted sum of
    ''' 122, 122 mod 11 = 1 and (11 − 1) mod 10 = 0, so the last digit must be 0. Empty input is
    ''' accepted as True, any other length is False, and a non-digit makes CType throw to the
    ''' caller.
    ''' </summary>
    Public Shared Function fnValidJumin(ByVal Jumin As String) As Boolean
        fnValidJumin = False

        Dim strTot As Integer
        Dim inta As Integer
        Dim J1 As Integer
        Dim J2 As Integer
        Dim J3 As Integer
        Dim j4 As Integer
        Dim j5 As Integer
        Dim j6 As Integer
        Dim j7 As Integer
        Dim j8 As Integer
        Dim j9 As Integer
        Dim j10 As Integer
        Dim j11 As Integer
        Dim j12 As Integer
        Dim j13 As Integer
        Dim jumin_d As Integer
        Dim r As Integer
        Dim jm As Integer

        Jumin = Jumin.Trim
        Jumin = Jumin.Replace(" ", "")
        Jumin = Jumin.Replace("-", "")
        Jumin = Jumin.Replace("_", "0")

        If Jumin.Length = 13 Then

            J1 = CType(Jumin.Substring(0, 1), Integer) * 2
            J2 = CType(Jumin.Substring(1, 1), Integer) * 3
            J3 = CType(Jumin.Substring(2, 1), Integer) * 4
            j4 = CType(Jumin.Substring(3, 1), Integer) * 5
            j5 = CType(Jumin.Substring(4, 1), Integer) * 6
            j6 = CType(Jumin.Substring(5, 1), Integer) * 7
            j7 = CType(Jumin.Substring(6, 1), Integer) * 8
            j8 = CType(Jumin.Substring(7, 1), Integer) * 9
            j9 = CType(Jumin.Substring(8, 1), Integer) * 2
            j10 = CType(Jumin.Substring(9, 1), Integer) * 3
            j11 = CType(Jumin.Substring(10, 1), Integer) * 4
            j12 = CType(Jumin.Substring(11, 1), Integer) * 5
            jumin_d = CType(Jumin.Substring(12, 1), Integer)
            strTot = J1 + J2 + J3 + j4 + j5 + j6 + j7 + j8 + j9 + j10 + j11 + j12
            r = strTot Mod 11
            ' The outer Mod 10 maps 10 to 0 and 11 to 1, so r is always a single digit.
            r = (11 - r) Mod 10
            jm = r
            If jm = 10 Then
                jm = 0 ' *** 첫째 체크
            End If
            If jm = jumin_d Then
                fnValidJumin = True
            Else
                fnValidJumin = False
            End If
        ElseIf Jumin.Length = 0 Then
            fnValidJumin = True
        End If
    End Function


    ''' <summary>
    ''' Checks a 10-digit business registration number. Digits 1 to 9 are weighted
    ''' 1,3,7,1,3,7,1,3,5, and the tens digit of the ninth product is added once more. The last
    ''' digit must equal (10 − total mod 10) mod 10, so a total of 137 requires 3. Empty input is
    ''' True, other lengths are False, and a non-digit throws to the caller.
    ''' </summary>
    Public Shared Function fnValidCompanyNumber(ByVal strCompanyNumber As String) As Boolean

        Dim Total As Integer
        Dim intTemp As Integer
        Dim c1 As Integer
        Dim c2 As Integer
        Dim c3 As Integer
        Dim c4 As Integer
        Dim c5 As Integer
        Dim c6 As Integer
        Dim c7 As Integer
        Dim c8 As Integer
        Dim c9 As Integer
        Dim c9Quotient As Integer
        Dim c10 As Integer


        strCompanyNumber = strCompanyNumber.Trim
        strCompanyNumber = strCompanyNumber.Replace(" ", "")
        strCompanyNumber = strCompanyNumber.Replace("-", "")
        strCompanyNumber = strCompanyNumber.Replace("_", "")

        If strCompanyNumber.Length = 10 Then

            c1 = CType(strCompanyNumber.Substring(0, 1), Integer) * 1
            c2 = CType(strCompanyNumber.Substring(1, 1), Integer) * 3
            c3 = CType(strCompanyNumber.Substring(2, 1), Integer) * 7
            c4 = CType(strCompanyNumber.Substring(3, 1), Integer) * 1
            c5 = CType(strCompanyNumber.Substring(4, 1), Integer) * 3
            c6 = CType(strCompanyNumber.Substring(5, 1), Integer) * 7
            c7 = CType(strCompanyNumber.Substring(6, 1), Integer) * 1
            c8 = CType(strCompanyNumber.Substring(7, 1), Integer) * 3

            c9 = CType(strCompanyNumber.Substring(8, 1), Integer) * 5
            ' Tens digit of the ninth product: 7 × 5 = 35 adds 3 on top of the 35.
            c9Quotient = Int(c9 / 10)   '몫

            c10 = CType(strCompanyNumber.Substring(9, 1), Integer)
            Total = c1 + c2 + c3 + c4 + c5 + c6 + c7 + c8 + c9 + c9Quotient
            ' The Mod 10 maps a total ending in 0 to 0 rather than 10.
            intTemp = (10 - (Total Mod 10)) Mod 10

            If intTemp = 10 Then
                intTemp = 0
            End If
            If intTemp = c10 Then
                fnValidCompanyNumber = True
            Else
                fnValidCompanyNumber = False
            End If
        ElseIf strCompanyNumber.Length = 0 Then
            fnValidCompanyNumber = True
        Else
            fnValidCompanyNumber = False
        End If

    End Function

    ''' <summary>
    ''' Confirms a name and resident number with a remote service. Empty fields give a warning and
    ''' False without any request. The service's XML reply is read into a DataSet and its first cell
    ''' decides the result: 0 shows a confirmation and returns True; −2 means a mismatch, −3 an
    ''' unregistered number, and anything else an invalid number, all returning False. Network or
    ''' parse failures are reported and return False.
    ''' </summary>
    Public Shared Function fnValidRealName(ByVal UserName As String, ByVal UserJumin As String) As Boolean
        fnValidRealName = False

        If UserName.Trim.Length = 0 Then
            MsgBox("사용자의 이름을 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Function
        ElseIf UserJumin.Trim.Length = 0 Then
            MsgBox("사용자의 주민등록번호를 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Function
        End If

        Dim strUrl As String = ""
        Dim dsObjectList As DataSet = New DataSet("ObjectList")

        Try

            ' Only hyphens are stripped. The name and number are then encoded in the system code
            ' page and sent as query values.
            UserJumin = UserJumin.Replace("-", "")
            strUrl = "http://www.velsaza.example/VelsazaService/Service/VelsazaClientNameCheck.asp?Name=" & fnGetUrlEncodeDefault(UserName) & "&Jumin=" & fnGetUrlEncodeDefault(UserJumin)

            Dim xmlSettings As New System.Xml.XmlReaderSettings()
            ' DTDs are prohibited, so a reply carrying a DOCTYPE makes the read throw and ends in
            ' the error report.
            xmlSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit
            Using xmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(strUrl, xmlSettings)
                dsObjectList.ReadXml(xmlReader)
            End Using

            ' The first column of the first row of the first table is read as text and compared
            ' with the numeric codes.
            Select Case dsObjectList.Tables(0).Rows(0)(0).ToString
                Case 0
                    MsgBox(UserName & "님의 실명 확인되었습니다.", MsgBoxStyle.Information)
                    fnValidRealName = True
                    Exit Function
                Case -2
                    MsgBox("이름과 주민등록번호가 일치하지 않습니다.", MsgBoxStyle.Information)
                Case -3
                    MsgBox("등록되지 않은 주민등록번호입니다." & vbCrLf & "아래의 사이트에서 실명 등록을 하여 주시기 바랍니다." & vbCrLf & "http://www.namecheck.co.kr/per/p00.asp", MsgBoxStyle.Information)
                Case Else
                    MsgBox("잘못된 주민등록번호입니다. 다시 입력하여 주세요.", MsgBoxStyle.Information)
            End Select

        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnValidRealName", ex)
        End Try
    End Function

    Public Shared Function fnValidEmail(ByVal strIn As String) As Boolean

        If strIn.Length = 0 Then
            fnValidEmail = True
        Else
            fnValidEmail = Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
        End If

    End Function

    ''' <summary>
    ''' Required-field check with no minimum beyond one character. "을(를)" is the Korean object
    ''' particle placed after the field name in the message.
    ''' </summary>
    Public Shared Function fnValidTextBox(ByVal txtTextBox As TextBox, ByVal strMessageBox As String) As Boolean
        Return fnValidTextBox(txtTextBox, 0, strMessageBox, "을(를)")
    End Function

    Public Shared Function fnValidTextBox(ByVal txtTextBox As TextBox, ByVal intMinLength As Integer, ByVal strMessageBox As String) As Boolean
        Return fnValidTextBox(txtTextBox, intMinLength, strMessageBox, "을(를)")
    End Function


    ''' <summary>
    ''' Passes −1 as the maximum, which disables the upper limit in fnValidStringLength.
    ''' </summary>
    Public Shared Function fnValidTextBox(ByVal txtTextBox As TextBox, ByVal intMinLength As Integer, ByVal strMessageBox As String, ByVal strParticle As String) As Boolean
        Return fnValidStringLength(txtTextBox, txtTextBox.Text, intMinLength, -1, strMessageBox, strParticle)
    End Function

    ''' <summary>
    ''' When the text is too short or too long, shows a message, moves focus to the control and
    ''' returns False. Lengths count UTF-16 characters, not bytes. An empty strMessageBox silences
    ''' the message, but focus still moves.
    ''' </summary>
    Public Shared Function fnValidStringLength(ByVal ctlControl As Control, ByVal strText As String, _
                                               ByVal intMinLength As Integer, ByVal intMaxLength As Integer, _
                                               ByVal strMessageBox As String, ByVal strParticle As String) As Boolean
        ' A minimum below 1 is raised to 1, so empty text always fails.
        If intMinLength < 1 Then
            intMinLength = 1
        End If

        If strText.Length < intMinLength Then
            If strMessageBox.Length > 0 Then
                ' With a minimum above 1 the message names the count, e.g. "이름을(를) 4자 이상 입력하여
                ' 주세요."; otherwise it just asks for input.
                If intMinLength > 1 Then
                    MsgBox(strMessageBox & strParticle & " " & intMinLength & "자 이상 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
                Else
                    MsgBox(strMessageBox & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
                End If
            End If
            ctlControl.Focus()
            Return False
        ElseIf strText.Length > intMaxLength And intMaxLength > 0 Then
            If strMessageBox.Length > 0 Then
                If intMaxLength > 0 Then
                    MsgBox(strMessageBox & strParticle & " " & intMaxLength & "자 이하로 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
                Else
                    MsgBox(strMessageBox & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")
                End If
            End If
            ctlControl.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' With no selection, the message is the given text followed directly by "선택하세요." with no
    ''' particle added, so callers include their own. The list is then dropped down to prompt a
    ''' choice.
    ''' </summary>
    Public Shared Function fnValidComboBox(ByVal cboCombo As ComboBox, ByVal strMessageBox As String) As Boolean
        If cboCombo.SelectedIndex < 0 Then
            MsgBox(strMessageBox & "선택하세요.", MsgBoxStyle.Exclamation)
            cboCombo.Focus()
            cboCombo.DroppedDown = True
            Return False
        Else
            Return True
        End If
    End Function

    Public Shared Function fnValidListSelect(ByVal lvList As ListView, ByVal CheckType As ValidListItem) As Boolean
        Return fnValidListSelect(lvList, CheckType, "")

    End Function

    ''' <summary>
    ''' True unless the counted collection is empty. The optional label appears in brackets before
    ''' the prompt.
    ''' </summary>
    Public Shared Function fnValidListSelect(ByVal lvList As ListView, ByVal CheckType As ValidListItem, ByVal strMessage As String) As Boolean

        fnValidListSelect = True

        If CheckType = ValidListItem.SelectedItemsCount Then
            If lvList.SelectedItems.Count = 0 Then
                MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 선택하세요.", MsgBoxStyle.Exclamation, "확인")
                fnValidListSelect = False
            End If
        Else
            If lvList.CheckedItems.Count = 0 Then
                MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 체크하세요.", MsgBoxStyle.Exclamation, "확인")
                fnValidListSelect = False
            End If
        End If

    End Function

    ''' <summary>
    ''' Checks the message against stored spam keywords. Before the query the text is stripped of
    ''' spaces, punctuation and line breaks and upper-cased, so "s.p-a m" is sent as "SPAM". Returns
    ''' the SpamKeyword of the last row returned, or "" when there is none or the call fails.
    ''' </summary>
    Public Shared Function fnValidSmsSpamCheck(ByVal ProgramName As String, ByVal UserName As String, ByVal UserID As String, ByVal Message As String) As String
        fnValidSmsSpamCheck = ""

        Dim SqlConn As New SqlConnection(DBCONN.ConnectionString)
        Dim query As SqlCommand = SqlConn.CreateCommand
        Dim reader As SqlDataReader

        Message = Message.Replace(" ", "").Replace(".", "").Replace(",", "")
        Message = Message.Replace("[", "").Replace("]", "").Replace("(", "").Replace(")", "").Replace("/", "")
        Message = Message.Replace("-", "").Replace("+", "").Replace("_", "").Replace("=", "").Replace("~", "")
        Message = Message.Replace(vbCr, "").Replace(vbLf, "")
        Message = Message.ToUpper

        Try
            query.CommandType = CommandType.StoredProcedure
            query.CommandText = "VelsazaSolution..SP_TALNEMEX_SPAMKEYWORD_SELECT"

            With query.Parameters
                .Clear()
                .Add("@ProgramName", SqlDbType.Char).Value = ProgramName
                .Add("@UserName", SqlDbType.Char).Value = UserName
                .Add("@UserID", SqlDbType.Char).Value = UserID
                .Add("@CheckText", SqlDbType.VarChar).Value = Message
            End With

            SqlConn.Open()
            reader = query.ExecuteReader

            If reader.HasRows Then
                While reader.Read
                    ' Each row overwrites the previous one, so with several matches the last one
                    ' wins.
                    fnValidSmsSpamCheck = reader("SpamKeyword")
                End While
            Else
                fnValidSmsSpamCheck = ""
            End If

            reader.Close()
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnGetSpamCheck", ex)
        Finally
            ' The reader was closed inside the Try; the connection is closed here after success or
            ' failure.
            SqlConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' A letter first, then 2 to 20 letters, digits or underscores, so IDs of 3 to 21 characters
    ''' pass and "ab" or "1abc" fail. A Nothing input makes IsMatch throw, which gives False.
    ''' </summary>
    Public Shared Function fnValidUserID(ByVal strIn As String) As Boolean
        fnValidUserID = False
        Try
            fnValidUserID = Regex.IsMatch(strIn, "^[a-zA-Z][a-zA-Z0-9_]{2,20}$")
        Catch ex As System.Exception
            fnValidUserID = False
        End Try
    End Function
#End Region

#Region " New Phone & jumin Function "

    ''' <summary>
    ''' fnFormatPhoneNumber(Number), fnGetConvertPhoneNumber and the two-argument form all lead to
    ''' the three-argument form, with the missing flags False.
    ''' </summary>
    Public Shared Function fnFormatPhoneNumber(ByVal Number As String) As String
        Return fnGetConvertPhoneNumber(Number)
    End Function


    Public Shared Function fnGetConvertPhoneNumber(ByVal Number As String) As String
        Return fnFormatPhoneNumber(Number, False)
    End Function

    Public Shared Function fnFormatPhoneNumber(ByVal Number As String, ByVal isValideCkeck As Boolean) As String
        Return fnFormatPhoneNumber(Number, isValideCkeck, False)
    End Function

    ''' <summary>
    ''' Splits a phone number into up to three hyphen-joined groups, chosen by digit count and
    ''' prefix. Hyphens, dots and slashes are removed first; spaces and brackets are not, and they
    ''' count toward the length. blnHideMid masks the middle group, and isValideCkeck blanks results
    ''' under nine characters. Any exception returns the value built so far, normally "".
    ''' </summary>
    Public Shared Function fnFormatPhoneNumber(ByVal Number As String, ByVal isValideCkeck As Boolean, ByVal blnHideMid As Boolean) As String
        Dim str1 As String = ""
        Dim str2 As String = ""
        Dim str3 As String = ""
        Dim Result As String = ""

        Try
            Number = Number.Replace("-", "").Replace(".", "").Replace(".", "").Replace("/", "")

            If Number.Length = 0 Then Return ""

            Select Case Number.Length
                ' Three or fewer characters stay as one group.
                Case 1, 2, 3
                    str1 = Number
                ' Four to six characters give the first three and the rest: "123456" gives
                ' "123-456".
                Case 4, 5, 6
                    str1 = Mid(Number, 1, 3)
                    str2 = Mid(Number, 4, Number.Length - 3)
                ' Seven characters: a leading 0 gives 3 + 4. Otherwise it is a local number, and
                ' "5551234" gives "555-1234" with no area group.
                Case 7
                    If Left(Number, 1) = "0" Then
                        str1 = Mid(Number, 1, 3)
                        str2 = Mid(Number, 4, Number.Length - 3)
                    Else
                        str1 = ""
                        str2 = Mid(Number, 1, 3)
                        str3 = Mid(Number, 4, 4)
                    End If
                ' Eight characters: a leading 0 gives 3-3-2; otherwise 4-4, so "15881234" gives
                ' "1588-1234".
                Case 8
                    If Left(Number, 1) = "0" Then
                        str1 = Mid(Number, 1, 3)
                        str2 = Mid(Number, 4, 3)
                        str3 = Mid(Number, 7, Number.Length - 6)
                    Else
                        str1 = ""
                        str2 = Mid(Number, 1, 4)
                        str3 = Mid(Number, 5, 4)
                    End If
                ' Nine characters: the two-digit Seoul prefix 02 turns "021234567" into
                ' "02-123-4567"; other prefixes split 3-3-3.
                Case 9
                    If Mid(Number, 1, 2) = "02" Then
                        str1 = "02"
                        str2 = Mid(Number, 3, 3)
                        str3 = Mid(Number, 6, 4)
                    Else
                        str1 = Mid(Number, 1, 3)
                        str2 = Mid(Number, 4, 3)
                        str3 = Mid(Number, 7, 3)
                    End If
                ' Ten characters: 02 gives 02-4-4; others give 3-3-4, so "0311234567" gives
                ' "031-123-4567".
                Case 10
                    If Mid(Number, 1, 2) = "02" Then
                        str1 = "02"
                        str2 = Mid(Number, 3, 4)
                        str3 = Mid(Number, 7, 4)
                    Else
                        str1 = Mid(Number, 1, 3)
                        str2 = Mid(Number, 4, 3)
                        str3 = Mid(Number, 7, 4)
                    End If
                ' Eleven characters: the four-digit prefixes 0502, 0505 and 0506 give 4-3-4; all
                ' others give 3-4-4, so "01012345678" gives "010-1234-5678".
                Case 11
                    If Mid(Number, 1, 4) = "0505" Or Mid(Number, 1, 4) = "0502" Or Mid(Number, 1, 4) = "0506" Then
                        str1 = Mid(Number, 1, 4)
                        str2 = Mid(Number, 5, 3)
                        str3 = Mid(Number, 8, 4)
                    Else
                        str1 = Mid(Number, 1, 3)
                        str2 = Mid(Number, 4, 4)
                        str3 = Mid(Number, 8, 4)
                    End If
                ' Longer input gives 4-4 and the rest.
                Case Is > 11
                    str1 = Mid(Number, 1, 4)
                    str2 = Mid(Number, 5, 4)
                    str3 = Mid(Number, 9, Number.Length - 8)
            End Select

            If blnHideMid Then
                ' The middle group becomes as many asterisks as it had digits, e.g.
                ' "010-****-5678".
                If str2.Length > 0 Then str2 = Left("********************", str2.Length)
            End If

            Result = str1 & "-" & str2 & "-" & str3

            ' Empty groups leave doubled or edge hyphens, which are cleaned here. A seven-digit
            ' local number first forms "-555-1234" and ends as "555-1234"; "12" forms "12--" and
            ' ends as "12".
            Result = Result.Replace("--", "-").TrimEnd("-").TrimStart("-")

            If isValideCkeck Then
                ' Counted with hyphens: "555-1234" (8) is blanked, while "02-123-4567" (11) is
                ' kept.
                If Result.Length < 9 Then Result = ""
            End If

        Catch ex As System.Exception

        End Try

        Return Result

    End Function

    ''' <summary>
    ''' Formats the number, takes its first group as the area code and returns the Korean region
    ''' name. Mobile prefixes, 044, unknown codes and any exception give "".
    ''' </summary>
    Public Shared Function fnTelToLocalName(ByVal strTel As String) As String
        Try
            strTel = fnGetConvertPhoneNumber(strTel)
            ' For a number without an area group, such as "555-1234", the first group is "555" and
            ' no region matches.
            Dim strKeyNumber As String = strTel.Split("-")(0)

            If strKeyNumber = "02" Then
                Return "서울"
            ElseIf strKeyNumber = "031" Then
                Return "경기"
            ElseIf strKeyNumber = "032" Then
                Return "인천"
            ElseIf strKeyNumber = "033" Then
                Return "강원"
            ElseIf strKeyNumber = "041" Then
                Return "충남"
            ElseIf strKeyNumber = "042" Then
                Return "대전"
            ElseIf strKeyNumber = "043" Then
                Return "충북"
            ElseIf strKeyNumber = "051" Then
                Return "부산"
            ElseIf strKeyNumber = "052" Then
                Return "울산"
            ElseIf strKeyNumber = "053" Then
                Return "대구"
            ElseIf strKeyNumber = "054" Then
                Return "경북"
            ElseIf strKeyNumber = "055" Then
                Return "경남"
            ElseIf strKeyNumber = "061" Then
                Return "전남"
            ElseIf strKeyNumber = "062" Then
                Return "광주"
            ElseIf strKeyNumber = "063" Then
                Return "전북"
            ElseIf strKeyNumber = "064" Then
                Return "제주"
            Else
                Return ""
            End If
        Catch ex As System.Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Joins three parts with hyphens whether or not they are empty, so ("02", "", "1234") gives
    ''' "02--1234". A Nothing part makes .Length throw; the Catch then keeps whatever was built, or
    ''' Num1 followed by "--" when nothing was.
    ''' </summary>
    Public Function fnGetPhoneNumber(ByVal Num1 As String, ByVal Num2 As String, ByVal Num3 As String) As String
        fnGetPhoneNumber = ""

        Try
            If Num1.Length > 0 Then
                fnGetPhoneNumber = Num1
            End If
            fnGetPhoneNumber &= "-"

            If Num2.Length > 0 Then
                fnGetPhoneNumber &= Num2
            End If
            fnGetPhoneNumber &= "-"


            If Num3.Length > 0 Then
                fnGetPhoneNumber &= Num3
            End If
        Catch ex As System.Exception
            If fnGetPhoneNumber.Length = 0 Then fnGetPhoneNumber = Num1 & "--"
            fnErrorReportNcontrol("DF:fnGetPhoneNumber", ex)
        End Try
    End Function

    ''' <summary>
    ''' Passes the text through only when it is longer than six characters; shorter text gives "".
    ''' </summary>
    Public Shared Function fnGetPhone(ByVal strPhone As String) As String
        fnGetPhone = ""
        If strPhone.Length > 6 Then
            fnGetPhone = strPhone
        End If
    End Function

    ''' <summary>
    ''' Returns group RtType (0, 1 or 2) of a number with exactly three hyphen-separated groups,
    ''' e.g. ("02-123-4567", 2) gives "4567". Any other RtType gives the first group, and other
    ''' shapes give "".
    ''' </summary>
    Public Shared Function fnGetSplitPhoneNumber(ByVal Number As String, ByVal RtType As Short) As String
        Dim intCheck As Boolean = False

        fnGetSplitPhoneNumber = ""

        Try
            intCheck = Number.Split("-").Length = 3
            If intCheck Then
                Select Case RtType
                    Case 0, 1, 2
                        fnGetSplitPhoneNumber = Number.Split("-")(RtType)
                    Case Else
                        fnGetSplitPhoneNumber = Number.Split("-")(0)
                End Select
            End If

        Catch ex As System.Exception
            fnGetSplitPhoneNumber = ""
            fnErrorReportNcontrol("DF:fnGetSplitPhoneNumber", ex)
        End Try
    End Function

    ''' <summary>
    ''' Keeps each character that IsNumeric accepts on its own: "(02) 123-4567" gives "021234567".
    ''' </summary>
    Public Shared Function fnGetOnlyNumberInString(ByVal strInString As String) As String
        fnGetOnlyNumberInString = ""
        Dim Ch As Char
        Try
            For Each Ch In strInString
                If IsNumeric(Ch) Then
                    fnGetOnlyNumberInString &= Ch
                End If
            Next
        Catch ex As System.Exception
            fnGetOnlyNumberInString = ""
            fnErrorReportNcontrol("DF:fnGetStringInOnlyNumber", ex)
        End Try

    End Function

    ''' <summary>
    ''' Inserts a hyphen after the sixth character of a 13-character value; other lengths come back
    ''' unchanged.
    ''' </summary>
    Public Shared Function fnConvertJumin(ByVal Jumin As String) As String
        If Jumin.Length = 13 Then
            Dim Jumin1 As String = Mid(Jumin, 1, 6)
            Dim Jumin2 As String = Mid(Jumin, 7, 7)
            Return Jumin1 & "-" & Jumin2
        Else
            Return Jumin
        End If
    End Function

#End Region


#Region " New Combox data function "
    ''' <summary>
    ''' Value meant for a SqlParameter: the selected item's CodeData, or DBNull.Value when nothing
    ''' is selected. A selected item that is not a CodeItems makes fnCtypeCodeItems return Nothing,
    ''' and reading CodeData from Nothing throws.
    ''' </summary>
    Public Shared Function fnComboData(ByVal cboCombo As ComboBox) As Object
        If cboCombo.SelectedIndex < 0 Or cboCombo.Items.Count = 0 Then
            Return DBNull.Value
        Else
            Return DF.fnCtypeCodeItems(cboCombo.SelectedItem).CodeData
        End If
    End Function

    ''' <summary>
    ''' Same for CodeData2. An empty list already has SelectedIndex −1, so the index check covers
    ''' it.
    ''' </summary>
    Public Shared Function fnComboData2(ByVal cboCombo As ComboBox) As Object
        If cboCombo.SelectedIndex < 0 Then
            Return DBNull.Value
        Else
            Return DF.fnCtypeCodeItems(cboCombo.SelectedItem).CodeData2
        End If
    End Function

    ''' <summary>
    ''' Same for CodeData3.
    ''' </summary>
    Public Shared Function fnComboData3(ByVal cboCombo As ComboBox) As Object
        If cboCombo.SelectedIndex < 0 Then
            Return DBNull.Value
        Else
            Return DF.fnCtypeCodeItems(cboCombo.SelectedItem).CodeData3
        End If
    End Function
#End Region

#Region "New Enter Change space "

    ''' <summary>
    ''' Swaps CR LF for the full-width ideographic space (U+3000) so text can be kept on one line.
    ''' fnFormatEnterRestore reverses the swap, and fnReturnExcelRowData turns the same character
    ''' into a line feed in CSV cells. A genuine U+3000 in the text also becomes a line break on
    ''' restore.
    ''' </summary>
    Public Shared Function fnFormatEnterReplace(ByVal TargetString As String) As String
        Return TargetString.Replace(vbCrLf, "　")
    End Function

    Public Shared Function fnFormatEnterRestore(ByVal TargetString As String) As String
        Return TargetString.Replace("　", vbCrLf)
    End Function
#End Region

#Region "New Return Space Name "
    ''' <summary>
    ''' Puts a space after every character, the last one included: "ABC" gives "A B C ".
    ''' </summary>
    Public Shared Function fnReturnSpaceName(ByVal _name As String) As String
        Return fnReturnSpaceName(_name, " ")
    End Function

    ''' <summary>
    ''' The separator may be any string. A Nothing _name makes .Length throw, which is reported and
    ''' gives "".
    ''' </summary>
    Public Shared Function fnReturnSpaceName(ByVal _name As String, ByVal _char As String) As String
        Dim strName As String = ""
        Dim strSpaceName As String = ""
        fnReturnSpaceName = ""
        Try
            strName = _name
            For i As Integer = 0 To strName.Length - 1
                strSpaceName &= strName.Substring(i, 1) & _char
            Next
            fnReturnSpaceName = strSpaceName
        Catch ex As System.Exception
            fnReturnSpaceName = ""
            fnErrorReportNcontrol("DF:fnReturnSpaceName", ex)
        End Try

    End Function

#End Region

#Region "New Return Random String "
    ''' <summary>
    ''' Builds intLength characters, each a digit or an uppercase letter chosen by a coin flip; when
    ''' the flip picks a kind that is not allowed, the loop flips again. At least one of isGetNumber
    ''' and isGetChatrater must be True, since the While exits only after a character is added.
    ''' </summary>
    Public Shared Function fnGetRandom(ByVal intLength As Integer, ByVal isGetNumber As Boolean, ByVal isGetChatrater As Boolean) As String
        fnGetRandom = ""

        ' A new Random is seeded from the clock on each call, so two calls within the same clock
        ' tick can return the same string.
        Dim Random As New Random
        Dim blnLoop As Boolean = True

        Try
            For i As Integer = 1 To intLength
                blnLoop = True
                While blnLoop
                    Select Case Random.Next(0, 2)
                        Case 0
                            If isGetNumber Then
                                ' Codes 48 to 57 are '0' to '9'; the upper bound of Next is
                                ' exclusive.
                                fnGetRandom &= Microsoft.VisualBasic.Chr(Random.Next(48, 58))
                                blnLoop = False
                            End If
                        Case Else
                            If isGetChatrater Then
                                ' Codes 65 to 90 are 'A' to 'Z'.
                                fnGetRandom &= Microsoft.VisualBasic.Chr(Random.Next(65, 91))
                                blnLoop = False
                            End If
                    End Select
                End While
            Next

            ' A length mismatch is reported through the string overload of fnErrorReportNcontrol
            ' and gives "".
            If fnGetRandom.Length <> intLength Then
                fnGetRandom = ""
                fnErrorReportNcontrol("df::fnGetRandom", "랜덤 생성 문자 길이 오류")
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("df::fnGetRandom", ex)
        End Try
    End Function


    ''' <summary>
    ''' Replaces only DBNull; Nothing and every other value pass through unchanged.
    ''' </summary>
    Public Shared Function fnGetNullCheck(ByVal InTarget As Object, ByVal InDefault As Object) As Object
        If IsDBNull(InTarget) Then
            Return InDefault
        Else
            Return InTarget
        End If

    End Function

#End Region

#Region "New Date Format Function"
    ''' <summary>
    ''' Default format "yyyy-MM-dd".
    ''' </summary>
    Public Shared Function fnFormatDate(ByVal dtDate As Date) As String

        Return fnFormatDate(dtDate, DF.DateFormat.yyyyMMdd)

    End Function

    ''' <summary>
    ''' An enum value not listed returns "".
    ''' </summary>
    Public Shared Function fnFormatDate(ByVal dtDate As Date, ByVal enFormat As DF.DateFormat) As String
        Dim strDate As String = ""

        Select Case enFormat
            Case DateFormat.yyMMdd
                strDate = dtDate.ToString("yy-MM-dd")
            Case DateFormat.yyMMddtthhmm
                strDate = dtDate.ToString("yy-MM-dd tt hh:mm")
            Case DateFormat.tthhmm
                strDate = dtDate.ToString("tt hh:mm")
            Case DF.DateFormat.MMddHHmm
                ' The backslash escapes the slash so it prints as '/' whatever date separator the
                ' current culture uses.
                strDate = dtDate.ToString("MM\/dd HH:mm")
            Case DF.DateFormat.HHmm
                strDate = dtDate.ToString("HH:mm")
            Case DF.DateFormat.yyyyMMdd
                strDate = dtDate.ToString("yyyy-MM-dd")
            Case DF.DateFormat.MMdd
                strDate = dtDate.ToString("MM-dd")
            Case DF.DateFormat.MMddHHmmss
                strDate = dtDate.ToString("MM\/dd HH:mm:ss")
            Case DF.DateFormat.YMD
                strDate = dtDate.ToString("yyyyMMdd")
            Case DF.DateFormat.HHmmss
                strDate = dtDate.ToString("HH:mm:ss")
            Case DF.DateFormat.YYYYMM
                ' Four-digit year and two-digit month, each followed by its Korean unit.
                strDate = dtDate.ToString("yyyy년 MM월")
            Case DF.DateFormat.mmss
                strDate = dtDate.ToString("mm:ss")
            Case DF.DateFormat.yyMMddHHmm
                strDate = dtDate.ToString("yy-MM-dd HH:mm")
            Case DF.DateFormat.yyyyMMddHHmm
                strDate = dtDate.ToString("yyyy-MM-dd HH:mm")
            Case DF.DateFormat.yyyyMMddtthhmm
                strDate = dtDate.ToString("yyyy-MM-dd tt hh:mm")
            Case DF.DateFormat.yyyyMMdd_dw
                ' Appends the short Korean weekday in parentheses after the date.
                strDate = dtDate.ToString("yyyy-MM-dd") & "(" & fnFormatDateWeekday(dtDate, FormatWeek.Kor) & ")"
            Case DF.DateFormat.MMdd_dw
                strDate = dtDate.ToString("MM-dd") & "(" & fnFormatDateWeekday(dtDate, FormatWeek.Kor) & ")"
        End Select

        Return strDate

    End Function

    ''' <summary>
    ''' Weekday numbers Sunday as 1 through Saturday as 7, matching the array in the next overload.
    ''' </summary>
    Public Shared Function fnFormatDateWeekday(ByVal dtDate As Date, ByVal enFormat As DF.FormatWeek) As String
        Return fnFormatDateWeekday(Weekday(dtDate), enFormat)
    End Function

    Public Shared Function fnFormatDateWeekday(ByVal intWeekNumber As Integer, ByVal enFormat As DF.FormatWeek) As String
        Dim strWeek As String = ""
        ' Index 0 is unused so Weekday numbers index the array directly. It starts with the short
        ' Korean names, which stay in place for a format value not listed.
        Dim arrWeek() As String = {"", "일", "월", "화", "수", "목", "금", "토"}

        Select Case enFormat
            Case DF.FormatWeek.Kor
                arrWeek(1) = "일"
                arrWeek(2) = "월"
                arrWeek(3) = "화"
                arrWeek(4) = "수"
                arrWeek(5) = "목"
                arrWeek(6) = "금"
                arrWeek(7) = "토"
            Case DF.FormatWeek.KorLong
                arrWeek(1) = "일요일"
                arrWeek(2) = "월요일"
                arrWeek(3) = "화요일"
                arrWeek(4) = "수요일"
                arrWeek(5) = "목요일"
                arrWeek(6) = "금요일"
                arrWeek(7) = "토요일"
            Case DF.FormatWeek.Eng
                arrWeek(1) = "Sun"
                arrWeek(2) = "Mon"
                arrWeek(3) = "Tue"
                arrWeek(4) = "Wed"
                arrWeek(5) = "Thu"
                arrWeek(6) = "Fri"
                arrWeek(7) = "Sat"
            Case DF.FormatWeek.EngLong
                arrWeek(1) = "Sunday"
                arrWeek(2) = "Monday"
                arrWeek(3) = "Tuesday"
                arrWeek(4) = "Wednesday"
                arrWeek(5) = "Thursday"
                arrWeek(6) = "Friday"
                arrWeek(7) = "Saturday"
        End Select

        ' Numbers outside 1 to 7 give "".
        If intWeekNumber > 0 And intWeekNumber < 8 Then
            strWeek = arrWeek(intWeekNumber)
        Else
            strWeek = ""
        End If

        Return strWeek

    End Function

    Public Shared Function fnFormatDateWeekdayColor(ByVal dtDate As Date) As System.Drawing.Color
        Return fnFormatDateWeekdayColor(Weekday(dtDate))
    End Function
    ''' <summary>
    ''' Sunday (1) is red, Saturday (7) blue, and every other number black.
    ''' </summary>
    Public Shared Function fnFormatDateWeekdayColor(ByVal intWeekNumber As Integer) As System.Drawing.Color
        Dim strWeekColor As System.Drawing.Color = Color.Black

        Select Case intWeekNumber
            Case 1  '일요일
                strWeekColor = Color.Red
            Case 7  '토요일
                strWeekColor = Color.Blue
        End Select

        Return strWeekColor
    End Function

#End Region

#Region "New Visa Card Format "

    Public Shared Function fnFormatCard(ByVal Number As String) As String
        Return fnFormatCard(Number, False)
    End Function

    ''' <summary>
    ''' Strips separators and groups 15 digits as 4-3-3-5 and 16 digits as 4-4-4-4; other lengths
    ''' return the stripped digits unchanged. blnHideTF replaces the last four characters with
    ''' asterisks, e.g. "1234-5678-9012-****".
    ''' </summary>
    Public Shared Function fnFormatCard(ByVal Number As String, ByVal blnHideTF As Boolean) As String
        Dim Result As String = String.Empty

        Try
            ' Hyphens, dots, slashes and spaces are removed before counting.
            Number = Number.Replace("-", "").Replace(".", "").Replace(".", "").Replace("/", "").Replace(" ", "")
            If Number.Length = 0 Then Return ""
            Select Case Number.Length
                Case 15
                    Result = Left(Number, 4) & "-"
                    Result &= Mid(Number, 5, 3) & "-"
                    Result &= Mid(Number, 8, 3) & "-"
                    Result &= Mid(Number, 11, 5)
                Case 16
                    Result = Left(Number, 4) & "-"
                    Result &= Mid(Number, 5, 4) & "-"
                    Result &= Mid(Number, 9, 4) & "-"
                    Result &= Mid(Number, 13, 4)
                Case Else
                    Result = Number
            End Select

            If blnHideTF Then
                Result = Left(Result, Result.Length - 4) & "****"
            End If

        Catch ex As System.Exception

        End Try

        Return Result
    End Function

#End Region

#Region "New Message Box Function "

    ''' <summary>
    ''' Shows a fixed Korean message for the chosen type in a box titled strHeader, with
    ''' strAddMessage added after a blank line when it is not empty. The Etc types show
    ''' strAddMessage alone.
    ''' </summary>
    Public Shared Function fnMessageBox(ByVal MsgType As DF.MessageType, _
                                        ByVal strAddMessage As String, _
                                        ByVal strHeader As String) As Boolean

        fnMessageBox = False

        Select Case MsgType
            Case DF.MessageType.MsgCompliteDelete
                MsgBox("삭제를 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgCompliteInsert
                MsgBox("입력을 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgCompliteModify
                MsgBox("수정을 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgQuestionDelete
                ' The delete confirmation also warns that deleted data cannot be recovered; the
                ' result is True only on Yes.
                fnMessageBox = MsgBox("정말 삭제 하겠습니까?" & vbCrLf & "삭제된 정보는 복구가 불가능하니 신중히 선택하시기 바랍니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strHeader) = MsgBoxResult.Yes
            Case DF.MessageType.MsgQuestionModify
                fnMessageBox = MsgBox("수정 하겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strHeader) = MsgBoxResult.Yes
            Case DF.MessageType.MsgQuestionInsert
                fnMessageBox = MsgBox("입력 하겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strHeader) = MsgBoxResult.Yes
            Case DF.MessageType.MsgFailDelete
                MsgBox("삭제를 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgFailInsert
                MsgBox("입력을 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgFailModify
                MsgBox("수정을 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader)
                fnMessageBox = True
            Case DF.MessageType.MsgClose
                fnMessageBox = MsgBox("종료 하시겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strHeader) = MsgBoxResult.Yes
            ' The Etc information and exclamation boxes leave the result False.
            Case DF.MessageType.MsgEtcInformation
                MsgBox(strAddMessage, MsgBoxStyle.Information, strHeader)
            Case DF.MessageType.MsgEtcExclamation
                MsgBox(strAddMessage, MsgBoxStyle.Exclamation, strHeader)
            Case DF.MessageType.MsgEtcQuestion
                fnMessageBox = MsgBox(strAddMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, strHeader) = MsgBoxResult.Yes
            Case DF.MessageType.MsgZDemoError
                fnMessageBox = MsgBox("데모체험에서는 사용할 수 없는 기능입니다." & IIf(strAddMessage.Length > 0, vbCrLf & vbCrLf & strAddMessage, ""), _
                    MsgBoxStyle.Information, strHeader) = MsgBoxResult.Yes
        End Select
    End Function

#End Region

#Region "New Message form function "
    ''' <summary>
    ''' One shared message form for the process, created with the class's shared fields on first use
    ''' and reused by every fnShowMsg call, so a new message replaces the one showing. Inside DF the
    ''' name MessageBox refers to this field, not to the Windows Forms class.
    ''' </summary>
    Public Shared MessageBox As New frmMessageBox

    ''' <summary>
    ''' Codes for the message form. The values 0 to 3 follow in order, and MsgElse is set to 10.
    ''' </summary>
    Enum MessageList
        MsgNewAdd
        MsgSave
        MsgModify
        MsgRemove
        MsgElse = 10
    End Enum

    ''' <summary>
    ''' Uses an auto-close value of 2.
    ''' </summary>
    Public Shared Sub fnShowMsg(ByVal MessageType As MessageList)
        fnShowMsg(MessageType, 2)
    End Sub

    ''' <summary>
    ''' Sets the form's properties, repaints it and shows it without blocking; the call returns at
    ''' once.
    ''' </summary>
    Public Shared Sub fnShowMsg(ByVal MessageType As MessageList, ByVal AutoClose As Integer)
        MessageBox.AutoClose = AutoClose
        MessageBox.MessageType = MessageType
        MessageBox.Update()
        MessageBox.Show()
    End Sub

    Public Shared Sub fnShowMsg(ByVal Message As String)
        fnShowMsg(Message, 2)
    End Sub

    ''' <summary>
    ''' Free text goes into the form's text box, with the form's own MsgElse code.
    ''' </summary>
    Public Shared Sub fnShowMsg(ByVal Message As String, ByVal AutoClose As Integer)
        MessageBox.AutoClose = AutoClose
        MessageBox.MessageType = frmMessageBox.MessageList.MsgElse
        MessageBox.txtMessage.Text = Message
        MessageBox.Update()
        MessageBox.Show()
    End Sub

    ''' <summary>
    ''' Hides rather than closes, so the shared instance stays usable for the next message.
    ''' </summary>
    Public Shared Sub fnShowMsgHiddenMsg()
        MessageBox.Hide()
    End Sub

#End Region

#Region "New Combo Function "

    ''' <summary>
    ''' Copies the item objects themselves, not copies of them, into the target. The source's
    ''' selected index is mirrored when the target has that many items; a source with no selection
    ''' leaves the target unselected.
    ''' </summary>
    Public Shared Sub fnSetComboCopy(ByVal cboSourse As ComboBox, ByVal cboTarget As ComboBox)
        Dim objBuff As Object
        Try
            cboTarget.Enabled = True
            cboTarget.Items.Clear()

            For Each objBuff In cboSourse.Items
                cboTarget.Items.Add(objBuff)
            Next

            If cboTarget.Items.Count > cboSourse.SelectedIndex Then
                cboTarget.SelectedIndex = cboSourse.SelectedIndex

            Else
                cboTarget.Enabled = cboTarget.Enabled
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("gsbUpdateComboBoxCopy", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills payment methods with codes A (card), B (real-time transfer), C (bank deposit, only
    ''' when isBankingTF) and E (mobile phone). AllTF puts a placeholder with an empty code first.
    ''' The first entry is selected.
    ''' </summary>
    Public Shared Sub fnSetComboPayWay(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean, ByVal isBankingTF As Boolean)

        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("결제 방법", ""))
            End If

            cboCombo.Items.Add(New CodeItems("신용카드", "A"))
            cboCombo.Items.Add(New CodeItems("실시간이체", "B"))
            If isBankingTF Then
                cboCombo.Items.Add(New CodeItems("무통장입금", "C"))
            End If
            cboCombo.Items.Add(New CodeItems("휴대전화", "E"))
            ' Items are added between BeginUpdate and EndUpdate so the list redraws once.
            cboCombo.EndUpdate()

            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try


    End Sub

    ''' <summary>
    ''' Appends without clearing and selects index 0, so on a combo that already held items the
    ''' first old item is selected. Each code equals the bank's name; the optional dashed separator
    ''' carries an empty code, like the AllTF placeholder.
    ''' </summary>
    Public Shared Sub fnSetComboBank(ByVal TargetCombo As ComboBox, ByVal AllTF As Boolean, ByVal blnSplitTF As Boolean)
        If AllTF = True Then
            TargetCombo.Items.Add(New CodeItems("은행선택", ""))
        End If

        TargetCombo.Items.Add(New CodeItems("국민은행", "국민은행"))
        TargetCombo.Items.Add(New CodeItems("농협", "농협"))
        TargetCombo.Items.Add(New CodeItems("신한은행", "신한은행"))
        TargetCombo.Items.Add(New CodeItems("우리은행", "우리은행"))
        If blnSplitTF Then
            TargetCombo.Items.Add(New CodeItems("----------", ""))
        End If
        TargetCombo.Items.Add(New CodeItems("경남은행", "경남은행"))
        TargetCombo.Items.Add(New CodeItems("광주은행", "광주은행"))
        TargetCombo.Items.Add(New CodeItems("기업은행", "기업은행"))
        TargetCombo.Items.Add(New CodeItems("대구은행", "대구은행"))
        TargetCombo.Items.Add(New CodeItems("부산은행", "부산은행"))
        TargetCombo.Items.Add(New CodeItems("새마을금고", "새마을금고"))
        TargetCombo.Items.Add(New CodeItems("씨티은행", "씨티은행"))
        TargetCombo.Items.Add(New CodeItems("외환은행", "외환은행"))
        TargetCombo.Items.Add(New CodeItems("우체국", "우체국"))
        TargetCombo.Items.Add(New CodeItems("전북은행", "전북은행"))
        TargetCombo.Items.Add(New CodeItems("제일은행", "제일은행"))
        TargetCombo.Items.Add(New CodeItems("조흥은행", "조흥은행"))
        TargetCombo.Items.Add(New CodeItems("하나은행", "하나은행"))

        TargetCombo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Payment state: 1 paid, 0 unpaid, and 2 for the optional placeholder, so callers can tell the
    ''' placeholder apart from either state.
    ''' </summary>
    Public Shared Sub fnSetComboPayTF(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("납부 상태", 2))
            End If
            cboCombo.Items.Add(New CodeItems("납부완료", 1))
            cboCombo.Items.Add(New CodeItems("납부전", 0))
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same 1/0/2 coding for the charge state.
    ''' </summary>
    Public Shared Sub fnSetComboSmsChargeTF(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("충전 상태", 2))
            End If
            cboCombo.Items.Add(New CodeItems("충전완료", 1))
            cboCombo.Items.Add(New CodeItems("충전전", 0))
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Purchase states coded A to G, from awaiting deposit through to refund; the placeholder code
    ''' is empty.
    ''' </summary>
    Public Shared Sub fnSetComboBuyStatus(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("구매상태", ""))
            End If

            cboCombo.Items.Add(New CodeItems("입금요망", "A"))
            cboCombo.Items.Add(New CodeItems("입금완료", "B"))
            cboCombo.Items.Add(New CodeItems("배송준비중", "C"))
            cboCombo.Items.Add(New CodeItems("배송완료", "D"))
            cboCombo.Items.Add(New CodeItems("취소", "E"))
            cboCombo.Items.Add(New CodeItems("반송", "F"))
            cboCombo.Items.Add(New CodeItems("환불완료", "G"))

            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboBuyStatus", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 1 male, 0 female, 2 for the placeholder.
    ''' </summary>
    Public Shared Sub fnSetComboManTF(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("성별선택", 2))
            End If
            cboCombo.Items.Add(New CodeItems("남자", 1))
            cboCombo.Items.Add(New CodeItems("여자", 0))
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try
    End Sub

    ''' <summary>
    ''' 1 solar, 0 lunar, 2 for the placeholder.
    ''' </summary>
    Public Shared Sub fnSetComboCalenderSunTF(ByVal cboCombo As ComboBox, ByVal AllTF As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If AllTF = True Then
                cboCombo.Items.Add(New CodeItems("음력/양력", 2))
            End If
            cboCombo.Items.Add(New CodeItems("양력", 1))
            cboCombo.Items.Add(New CodeItems("음력", 0))
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each region carries its name, its area code and its name again; the nationwide placeholder
    ''' has both codes empty. Unlike fnTelToLocalName, this list includes 044.
    ''' </summary>
    Public Shared Sub fnSetComboLocation(ByVal cboCombo As ComboBox, ByVal isAlll As Boolean)
        Try
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            If isAlll Then
                cboCombo.Items.Add(New CodeItems("전국", "", ""))
            End If

            cboCombo.Items.Add(New CodeItems("서울", "02", "서울"))
            cboCombo.Items.Add(New CodeItems("경기", "031", "경기"))
            cboCombo.Items.Add(New CodeItems("인천", "032", "인천"))
            cboCombo.Items.Add(New CodeItems("강원", "033", "강원"))
            cboCombo.Items.Add(New CodeItems("충남", "041", "충남"))
            cboCombo.Items.Add(New CodeItems("대전", "042", "대전"))
            cboCombo.Items.Add(New CodeItems("충북", "043", "충북"))
            cboCombo.Items.Add(New CodeItems("세종", "044", "세종"))
            cboCombo.Items.Add(New CodeItems("부산", "051", "부산"))
            cboCombo.Items.Add(New CodeItems("울산", "052", "울산"))
            cboCombo.Items.Add(New CodeItems("대구", "053", "대구"))
            cboCombo.Items.Add(New CodeItems("경북", "054", "경북"))
            cboCombo.Items.Add(New CodeItems("경남", "055", "경남"))
            cboCombo.Items.Add(New CodeItems("전남", "061", "전남"))
            cboCombo.Items.Add(New CodeItems("광주", "062", "광주"))
            cboCombo.Items.Add(New CodeItems("전북", "063", "전북"))
            cboCombo.Items.Add(New CodeItems("제주", "064", "제주"))
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboYear", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses a fixed start year and clears the list first.
    ''' </summary>
    Public Shared Sub fnSetComboYear(ByVal cboCombo As ComboBox)
        fnSetComboYear(2007, cboCombo)
    End Sub

    Public Shared Sub fnSetComboYear(ByVal StartYear As Integer, ByVal cboCombo As ComboBox)
        fnSetComboYear(StartYear, cboCombo, True)
    End Sub

    ''' <summary>
    ''' Adds each year from StartYear through next year, so a combo filled in December already
    ''' offers the following year, then selects the current year by its code. EndUpdate sits in
    ''' Finally so the combo redraws even after an error.
    ''' </summary>
    Public Shared Sub fnSetComboYear(ByVal StartYear As Integer, ByVal cboCombo As ComboBox, ByVal ComboClearTF As Boolean)
        Try
            Dim i As Integer
            cboCombo.BeginUpdate()

            If ComboClearTF Then cboCombo.Items.Clear()

            For i = StartYear To Now.Year + 1
                ' The year number is passed as both text and code.
                cboCombo.Items.Add(New CodeItems(i, i))
            Next
            ' Selection is by CodeData, so the current year must be among the items; otherwise
            ' nothing is selected.
            fnSetComboIdx(cboCombo, Now.Year)
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboYear", ex)
        Finally
            cboCombo.EndUpdate()
        End Try
    End Sub

    Public Shared Sub fnSetComboMonth(ByVal cboCombo As ComboBox)
        fnSetComboMonth(cboCombo, False)
    End Sub

    Public Shared Sub fnSetComboMonth(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean)
        fnSetComboMonth(cboCombo, isAllTF, True)
    End Sub

    Public Shared Sub fnSetComboMonth(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean, ByVal ComboClearTF As Boolean)
        fnSetComboMonth(cboCombo, isAllTF, ComboClearTF, "")
    End Sub

    ''' <summary>
    ''' Months 1 to 12, with strMonthName appended to the text, so "월" gives "3월". Each month passes
    ''' its number as code and 0 as third value, while the placeholder passes 0 and 1, so it can be
    ''' told apart. The current month is then selected.
    ''' </summary>
    Public Shared Sub fnSetComboMonth(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean, ByVal ComboClearTF As Boolean, ByVal strMonthName As String)

        Try
            Dim i As Integer
            cboCombo.BeginUpdate()

            If ComboClearTF Then cboCombo.Items.Clear()

            If isAllTF Then
                cboCombo.Items.Add(New CodeItems("월 선택", 0, 1))
            End If

            For i = 1 To 12
                cboCombo.Items.Add(New CodeItems(i & strMonthName, i, 0))
            Next

            fnSetComboIdx(cboCombo, Now.Month())
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboMonth", ex)
        Finally
            cboCombo.EndUpdate()
        End Try
    End Sub

    Public Shared Sub fnSetComboDay(ByVal cboCombo As ComboBox)
        fnSetComboDay(cboCombo, False)
    End Sub

    Public Shared Sub fnSetComboDay(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean)
        fnSetComboDay(cboCombo, isAllTF, True)
    End Sub

    ''' <summary>
    ''' Always 31 days, whatever the month; today's day is selected.
    ''' </summary>
    Public Shared Sub fnSetComboDay(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean, ByVal ComboClearTF As Boolean)
        Try
            Dim i As Integer
            cboCombo.BeginUpdate()

            If ComboClearTF Then cboCombo.Items.Clear()

            If isAllTF Then
                cboCombo.Items.Add(New CodeItems("일선택", 0, 1))
            End If

            For i = 1 To 31
                cboCombo.Items.Add(New CodeItems(i, i, 0))
            Next

            fnSetComboIdx(cboCombo, Now.Day())
            ' Text is set too, so the box shows today's day even when no item matched.
            cboCombo.Text = Now.Day()
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboDay", ex)
        Finally
            cboCombo.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Hours "00" to "23". The two-digit codes are needed for Now.ToString("HH") to match an item.
    ''' </summary>
    Public Shared Sub fnSetComboHour(ByVal cboCombo As ComboBox)
        Try
            Dim i As Integer
            cboCombo.BeginUpdate()

            cboCombo.Items.Clear()


            For i = 0 To 23
                ' Right of "00" & i keeps the last two characters: 7 gives "007", then "07".
                cboCombo.Items.Add(New CodeItems(Microsoft.VisualBasic.Right("00" & i & "", 2), Microsoft.VisualBasic.Right("00" & i & "", 2)))
            Next
            cboCombo.EndUpdate()

            fnSetComboIdx(cboCombo, Now.ToString("HH"))
        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboHour", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Twelve entries, "00" to "55" in steps of 5. The first is selected, not the current minute.
    ''' </summary>
    Public Shared Sub fnSetComboMinute(ByVal cboCombo As ComboBox)
        Try
            Dim i As Integer
            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()
            For i = 0 To 55 Step 5
                cboCombo.Items.Add(New CodeItems(Microsoft.VisualBasic.Right("00" & i & "", 2), Microsoft.VisualBasic.Right("00" & i & "", 2)))
            Next
            cboCombo.EndUpdate()
            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboMinute", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a year combo and a month combo into a period: the start date twice and the first day
    ''' after the period, as short date strings. Month 12 of year Y gives 1 December Y and 1 January
    ''' Y+1; the month text "모든월" gives the whole year. Texts that do not form a valid date are
    ''' reported, and all three values stay today's date.
    ''' </summary>
    Public Shared Function fnComboDate(ByVal cboComboYear As ComboBox, ByVal cboComboMonth As ComboBox) As CodeItems
        Dim startDate As String = Now.ToShortDateString
        Dim endDate As String = Now.ToShortDateString
        Dim result As New CodeItems(startDate, endDate, Now.ToShortDateString)
        Dim stDate As Date
        Dim enDate As Date

        Try
            ' The whole-year case depends on this exact month text.
            If cboComboMonth.Text = "모든월" Then
                stDate = New Date(cboComboYear.Text, 1, 1)
                enDate = New Date(cboComboYear.Text, 1, 1).AddYears(1)
            Else
                stDate = New Date(cboComboYear.Text, cboComboMonth.Text, 1)
                enDate = New Date(cboComboYear.Text, cboComboMonth.Text, 1).AddMonths(1)
            End If

            result = New CodeItems(stDate.ToShortDateString, stDate.ToShortDateString, enDate.ToShortDateString)

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnComboDate", ex)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Each period entry carries two numbers as its codes. The third entry, one month, is selected
    ''' by default.
    ''' </summary>
    Public Shared Sub fnSetComboDateTerm(ByVal cboCombo As ComboBox)
        Try
            cboCombo.BeginUpdate()

            cboCombo.Items.Clear()

            With cboCombo.Items
                .Add(New CodeItems("하루", 0, 0))
                .Add(New CodeItems("일주", 0, 6))
                .Add(New CodeItems("한달", 1, -1))
                .Add(New CodeItems("3개월", 3, -1))
            End With

            cboCombo.EndUpdate()

            cboCombo.SelectedIndex = 2

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboYear", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills email domains from a stored procedure with no parameters, returning at once when the
    ''' connection names no data source. The connection must be closed on entry and is closed in
    ''' Finally. A "선택" placeholder comes first and "직접입력" last, both with empty codes; their third
    ''' values, 0 and 1, let a caller detect free entry. If the query fails, only those two entries
    ''' appear.
    ''' </summary>
    Public Shared Sub fnSetComboEmailDomain(ByVal cboCombo As ComboBox, ByVal strConnection As SqlConnection, ByVal strProgramName As String)
        If strConnection.DataSource.Length = 0 Then
            Exit Sub
        End If

        With strConnection
            Dim sqlComm As SqlCommand = .CreateCommand
            Dim sdpSqlAdapter As New SqlDataAdapter
            Dim rtTable As New DataTable

            Try
                sqlComm.CommandType = CommandType.StoredProcedure
                sqlComm.CommandText = "SP_Program_EmailDomain_SELECT"

                With sqlComm.Parameters
                    .Clear()
                End With
                sdpSqlAdapter.SelectCommand = sqlComm

                .Open()
                rtTable.Clear()
                sdpSqlAdapter.Fill(rtTable)
            Catch ex As System.Exception
                fnErrorReportNcontrol("DF::fnSetComboEmailDomain1", ex)
            Finally
                .Close()
            End Try

            Try
                cboCombo.BeginUpdate()
                cboCombo.Items.Clear()
                cboCombo.Items.Add(New CodeItems("선택", "", 0))

                If rtTable.Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In rtTable.Rows
                        ' The first column is used as both text and code.
                        cboCombo.Items.Add(New CodeItems(dr(0), dr(0), 0))
                    Next
                End If
                cboCombo.Items.Add(New CodeItems("직접입력", "", 1))
                cboCombo.EndUpdate()

                cboCombo.SelectedIndex = 0
            Catch ex As System.Exception
                fnErrorReportNcontrol("DF::fnSetComboEmailDomain2", ex)
            Finally

            End Try
        End With
    End Sub


    ''' <summary>
    ''' Fills registration paths from a stored procedure, with column 1 as text and column 0 as
    ''' code. The connection rules are the same as in fnSetComboEmailDomain. With no rows, selecting
    ''' index 0 throws and is reported, leaving the combo empty.
    ''' </summary>
    Public Shared Sub fnSetComboRegPath(ByVal cboCombo As ComboBox, ByVal strConnection As SqlConnection, ByVal strProgramName As String)
        If strConnection.DataSource.Length = 0 Then

            Exit Sub
        End If

        With strConnection
            Dim sqlComm As SqlCommand = .CreateCommand
            Dim sdpSqlAdapter As New SqlDataAdapter
            Dim rtTable As New DataTable
            Try
                sqlComm.CommandType = CommandType.StoredProcedure
                sqlComm.CommandText = "SP_Program_HowToCourse_SELECT"
                With sqlComm.Parameters
                    .Clear()
                End With
                sdpSqlAdapter.SelectCommand = sqlComm

                .Open()
                rtTable.Clear()
                sdpSqlAdapter.Fill(rtTable)
            Catch ex As System.Exception
                fnErrorReportNcontrol("DF::fnSetComboRegPath1", ex)
            Finally
                .Close()
            End Try

            Try
                cboCombo.BeginUpdate()
                cboCombo.Items.Clear()

                If rtTable.Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In rtTable.Rows
                        cboCombo.Items.Add(New CodeItems(dr(1), dr(0), 0))
                    Next
                End If

                cboCombo.EndUpdate()
                cboCombo.SelectedIndex = 0
            Catch ex As System.Exception
                fnErrorReportNcontrol("DF::fnSetComboRegPath2", ex)
            Finally

            End Try
        End With
    End Sub


    ''' <summary>
    ''' Letters A to Z, each its own code. The list is cleared first and A is selected.
    ''' </summary>
    Public Shared Sub fnSetcomboAtoZ(ByVal cboCombo As ComboBox)
        cboCombo.Items.Clear()
        cboCombo.Items.Add(New CodeItems("A", "A"))
        cboCombo.Items.Add(New CodeItems("B", "B"))
        cboCombo.Items.Add(New CodeItems("C", "C"))
        cboCombo.Items.Add(New CodeItems("D", "D"))
        cboCombo.Items.Add(New CodeItems("E", "E"))
        cboCombo.Items.Add(New CodeItems("F", "F"))
        cboCombo.Items.Add(New CodeItems("G", "G"))
        cboCombo.Items.Add(New CodeItems("H", "H"))
        cboCombo.Items.Add(New CodeItems("I", "I"))
        cboCombo.Items.Add(New CodeItems("J", "J"))
        cboCombo.Items.Add(New CodeItems("K", "K"))
        cboCombo.Items.Add(New CodeItems("L", "L"))
        cboCombo.Items.Add(New CodeItems("M", "M"))
        cboCombo.Items.Add(New CodeItems("N", "N"))
        cboCombo.Items.Add(New CodeItems("O", "O"))
        cboCombo.Items.Add(New CodeItems("P", "P"))
        cboCombo.Items.Add(New CodeItems("Q", "Q"))
        cboCombo.Items.Add(New CodeItems("R", "R"))
        cboCombo.Items.Add(New CodeItems("S", "S"))
        cboCombo.Items.Add(New CodeItems("T", "T"))
        cboCombo.Items.Add(New CodeItems("U", "U"))
        cboCombo.Items.Add(New CodeItems("V", "V"))
        cboCombo.Items.Add(New CodeItems("W", "W"))
        cboCombo.Items.Add(New CodeItems("X", "X"))
        cboCombo.Items.Add(New CodeItems("Y", "Y"))
        cboCombo.Items.Add(New CodeItems("Z", "Z"))

        cboCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Every named known colour that is not a system colour, with its ARGB integer as code. The
    ''' given index is selected only when it is within range.
    ''' </summary>
    Public Shared Sub fnSetComboColor(ByVal cboCombo As ComboBox, ByVal intSelectIndex As Integer)
        With cboCombo.Items
            .Clear()
            Dim c0 As System.Drawing.Color
            Dim c1 As System.Drawing.KnownColor
            For Each c1 In System.Enum.GetValues(GetType(System.Drawing.KnownColor))
                c0 = System.Drawing.Color.FromKnownColor(c1)
                If Not c0.IsSystemColor Then .Add(New CodeItems(c0.Name, c0.ToArgb))
            Next
        End With

        If intSelectIndex >= 0 And intSelectIndex < cboCombo.Items.Count Then
            cboCombo.SelectedIndex = intSelectIndex
        End If
    End Sub

    Public Shared Sub fnSetComboSerialPort(ByVal cboCombo As ComboBox)
        fnSetComboSerialPort(cboCombo, True)
    End Sub

    ''' <summary>
    ''' Serial ports, with the "COM" prefix removed for the code, so "COM3" has code "3". blnNonTF
    ''' puts a "사용안함" entry with code 0 first. Finally selects the first entry, or disables the
    ''' combo when there is none.
    ''' </summary>
    Public Shared Sub fnSetComboSerialPort(ByVal cboCombo As ComboBox, ByVal blnNonTF As Boolean)
        Try

            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()
            If blnNonTF Then
                cboCombo.Items.Add(New CodeItems("사용안함", 0))
            End If

            Dim strPortName As String
            For Each strPortName In My.Computer.Ports.SerialPortNames
                cboCombo.Items.Add(New CodeItems(strPortName, strPortName.Replace("COM", "")))
            Next strPortName

            cboCombo.EndUpdate()

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        Finally
            If cboCombo.Items.Count > 0 Then
                cboCombo.SelectedIndex = 0
            Else
                cboCombo.Enabled = False
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Send result: empty code for the placeholder, A for success, B for failure.
    ''' </summary>
    Public Shared Sub fnSetComboSmsResult(ByVal cboCombo As ComboBox)
        cboCombo.Items.Clear()
        cboCombo.Items.Add(New CodeItems("전송 결과", ""))
        cboCombo.Items.Add(New CodeItems("성공", "A"))
        cboCombo.Items.Add(New CodeItems("실패", "B"))

        cboCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' 1 used, 0 unused, 2 for the optional placeholder.
    ''' </summary>
    Public Shared Sub fnSetComboUseTF(ByVal cboCombo As ComboBox, ByVal isAllTF As Boolean)
        cboCombo.Items.Clear()
        If isAllTF Then
            cboCombo.Items.Add(New CodeItems("모든사용", 2))
        End If
        cboCombo.Items.Add(New CodeItems("사용", 1))
        cboCombo.Items.Add(New CodeItems("미사용", 0))

        cboCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Font families that support the regular style, with the name as both text and code. An empty
    ''' result disables the combo.
    ''' </summary>
    Public Shared Sub fnSetComboFont(ByVal cboCombo As ComboBox)
        Try

            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()

            Dim FontFamilys As System.Drawing.FontFamily
            For Each FontFamilys In System.Drawing.FontFamily.Families
                If FontFamilys.IsStyleAvailable(System.Drawing.FontStyle.Regular) Then
                    cboCombo.Items.Add(New CodeItems(FontFamilys.Name, FontFamilys.Name))
                End If
            Next FontFamilys

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        Finally
            cboCombo.EndUpdate()
            If cboCombo.Items.Count > 0 Then
                cboCombo.SelectedIndex = 0
            Else
                cboCombo.Enabled = False
            End If

        End Try

    End Sub

    Public Shared Sub fnSetComboMenual(ByVal cboCombo As ComboBox, ByVal ParamArray codeItem As CodeItems())
        fnSetComboMenual(cboCombo, True, codeItem)
    End Sub

    ''' <summary>
    ''' Adds the given items in order, after clearing when blnClearTF is set, and selects the first.
    ''' With no items, the selection throws and is reported.
    ''' </summary>
    Public Shared Sub fnSetComboMenual(ByVal cboCombo As ComboBox, ByVal blnClearTF As Boolean, ByVal ParamArray codeItem As CodeItems())
        Try
            cboCombo.BeginUpdate()
            If blnClearTF Then
                cboCombo.Items.Clear()
            End If


            cboCombo.Items.AddRange(codeItem)

            cboCombo.EndUpdate()

            cboCombo.SelectedIndex = 0

        Catch ex As System.Exception
            fnErrorReportNcontrol("fnSetComboManTF", ex)
        End Try

    End Sub

#End Region

#Region "New Combo select Value function "

    ''' <summary>
    ''' Reads one field of the selected CodeItems, chosen by ValueType. A selected item of another
    ''' type gives the combo's Text, and no selection gives "". The type test compares the type
    ''' name, case-insensitively.
    ''' </summary>
    Public Shared Function fnCodeCurrentValue(ByVal cboBox As ComboBox, ByVal ValueType As ComboValueType) As String
        fnCodeCurrentValue = ""

        If cboBox.SelectedIndex >= 0 Then

            If TypeName(cboBox.SelectedItem).ToString.ToUpper = "CODEITEMS" Then
                Select Case ValueType
                    Case ComboValueType.TextData
                        fnCodeCurrentValue = DirectCast(cboBox.SelectedItem, CodeItems).TextData
                    Case ComboValueType.CodeData
                        fnCodeCurrentValue = DirectCast(cboBox.SelectedItem, CodeItems).CodeData
                    Case ComboValueType.CodeData2
                        fnCodeCurrentValue = DirectCast(cboBox.SelectedItem, CodeItems).CodeData2
                    Case ComboValueType.CodeData3
                        fnCodeCurrentValue = DirectCast(cboBox.SelectedItem, CodeItems).CodeData3
                    Case Else
                        fnCodeCurrentValue = DirectCast(cboBox.SelectedItem, CodeItems).TextData
                End Select
            Else
                fnCodeCurrentValue = cboBox.Text
            End If

        Else
            fnCodeCurrentValue = ""
        End If

    End Function

    Public Shared Function fnCodeCurrentCode(ByVal cboBox As ComboBox) As String
        Return fnCodeCurrentValue(cboBox, ComboValueType.CodeData)
    End Function

    ''' <summary>
    ''' Returns the display text only when the code is neither empty nor "0", so placeholders with
    ''' an empty code give "". Entries coded 0, such as "여자" from fnSetComboManTF, give "" as well.
    ''' </summary>
    Public Shared Function fnCodeCurrentTextCode(ByVal cboBox As ComboBox) As String
        Dim strTextData As String = ""

        fnCodeCurrentTextCode = ""
        strTextData = fnCodeCurrentValue(cboBox, ComboValueType.CodeData)
        If strTextData.Length = 0 Or strTextData = "0" Then
            Return ""
        End If

        Return fnCodeCurrentValue(cboBox, ComboValueType.TextData)

    End Function

#End Region

#Region "New Combo select function "
    ''' <summary>
    ''' Clears the selection, then selects the first item whose CodeData equals Code; with no match
    ''' the combo stays unselected. An item that is not a CodeItems makes CType throw, and the Catch
    ''' falls back to the first item.
    ''' </summary>
    Public Shared Sub fnSetComboIdx(ByVal TargetCombo As ComboBox, ByVal Code As String)
        '''''조건에 맞는 콤보 아이템을 선택해준다
        Dim CheckItem As CodeItems
        Dim intLoop As Integer

        Try
            Try
                TargetCombo.SelectedIndex = -1
            Catch ex As System.Exception
            End Try

            For intLoop = 0 To TargetCombo.Items.Count - 1 Step 1
                CheckItem = CType(TargetCombo.Items(intLoop), CodeItems)
                If CheckItem.CodeData = Code Then
                    TargetCombo.SelectedIndex = intLoop
                    Exit Sub
                End If
            Next

        Catch ex As System.Exception
            If TargetCombo.Items.Count > 0 Then
                TargetCombo.SelectedIndex = 0
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Both CodeData and CodeData2 must match; otherwise it works like fnSetComboIdx.
    ''' </summary>
    Public Shared Sub fnSetComboIdx2(ByVal TargetCombo As ComboBox, ByVal Code As String, ByVal Code2 As String)
        '''''조건에 맞는 콤보 아이템을 선택해준다
        Dim CheckItem As CodeItems
        Dim intLoop As Integer

        Try
            Try
                TargetCombo.SelectedIndex = -1
            Catch ex As System.Exception
            End Try

            For intLoop = 0 To TargetCombo.Items.Count - 1 Step 1
                CheckItem = CType(TargetCombo.Items(intLoop), CodeItems)
                If CheckItem.CodeData = Code And CheckItem.CodeData2 = Code2 Then
                    TargetCombo.SelectedIndex = intLoop
                    Exit Sub
                End If
            Next

        Catch ex As System.Exception
            If TargetCombo.Items.Count > 0 Then
                TargetCombo.SelectedIndex = 0
            End If
        End Try

    End Sub

    ''' <summary>
    ''' All three codes must match.
    ''' </summary>
    Public Shared Sub fnSetComboIdx2(ByVal TargetCombo As ComboBox, ByVal Code As String, ByVal Code2 As String, ByVal Code3 As String)
        '''''조건에 맞는 콤보 아이템을 선택해준다
        Dim CheckItem As CodeItems
        Dim intLoop As Integer

        Try
            Try
                TargetCombo.SelectedIndex = -1
            Catch ex As System.Exception
            End Try

            For intLoop = 0 To TargetCombo.Items.Count - 1 Step 1
                CheckItem = CType(TargetCombo.Items(intLoop), CodeItems)
                If CheckItem.CodeData = Code And CheckItem.CodeData2 = Code2 And CheckItem.CodeData3 = Code3 Then
                    TargetCombo.SelectedIndex = intLoop
                    Exit Sub
                End If
            Next

        Catch ex As System.Exception
            If TargetCombo.Items.Count > 0 Then
                TargetCombo.SelectedIndex = 0
            End If
        End Try

    End Sub

    ''' <summary>
    ''' When no item has the code and strStringData is not empty, a new item with that text and code
    ''' is added and selected, so a stored value missing from the list can still be shown.
    ''' </summary>
    Public Shared Sub fnSetComboIdx(ByVal TargetCombo As ComboBox, ByVal Code As String, ByVal strStringData As String)
        '''''조건에 맞는 콤보 아이템을 선택해준다
        Dim CheckItem As CodeItems
        Dim intLoop As Integer

        Try
            Try
                TargetCombo.SelectedIndex = -1
            Catch ex As System.Exception
            End Try

            For intLoop = 0 To TargetCombo.Items.Count - 1 Step 1
                CheckItem = CType(TargetCombo.Items(intLoop), CodeItems)
                If CheckItem.CodeData = Code Then
                    TargetCombo.SelectedIndex = intLoop
                    Exit For
                End If
            Next

            If TargetCombo.SelectedIndex = -1 And strStringData.Length > 0 Then
                TargetCombo.Items.Add(New CodeItems(strStringData, Code))
                TargetCombo.SelectedIndex = TargetCombo.Items.Count - 1
            End If
        Catch ex As System.Exception
            If TargetCombo.Items.Count > 0 Then
                TargetCombo.SelectedIndex = 0
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Index of the first item whose CodeData equals strCode.
    ''' </summary>
    Public Shared Function fnCodeToComboIndex(ByVal cboBox As ComboBox, ByVal strCode As String) As Integer
        Return fnCodeToComboIndex(cboBox, strCode, True)
    End Function

    ''' <summary>
    ''' Returns 0 both when nothing matches and when the first item matches, so callers cannot tell
    ''' the two apart. isCode False compares CodeData2 instead. A non-CodeItems item ends the search
    ''' with 0.
    ''' </summary>
    Public Shared Function fnCodeToComboIndex(ByVal cboBox As ComboBox, ByVal strCode As String, ByVal isCode As Boolean) As Integer
        '''''조건에 맞는 코드의 콤보 인텍스를 찾아 반환한다.
        Dim CheckItem As CodeItems
        Dim intLoop As Integer
        fnCodeToComboIndex = 0

        Try
            For intLoop = 0 To cboBox.Items.Count - 1 Step 1
                CheckItem = cboBox.Items(intLoop)
                If isCode Then
                    If Not CheckItem.CodeData = strCode Then
                        Continue For
                    Else
                        fnCodeToComboIndex = intLoop
                        Exit Function
                    End If
                Else
                    If CheckItem.CodeData2 = strCode Then
                        fnCodeToComboIndex = intLoop
                        Exit Function
                    End If
                End If
            Next
        Catch ex As System.Exception
            fnCodeToComboIndex = 0
        End Try
    End Function

    ''' <summary>
    ''' Index of the first item matching both codes, or 0 when none does.
    ''' </summary>
    Public Shared Function fnCodeToComboIndex2(ByVal cboBox As ComboBox, ByVal strCode1 As String, ByVal strCode2 As String) As Integer
        '''''조건에 맞는 코드의 콤보 인텍스를 찾아 반환한다.
        Dim CheckItem As CodeItems
        Dim intLoop As Integer
        fnCodeToComboIndex2 = 0

        Try
            For intLoop = 0 To cboBox.Items.Count - 1 Step 1
                CheckItem = cboBox.Items(intLoop)
                If CheckItem.CodeData = strCode1 And CheckItem.CodeData2 = strCode2 Then
                    fnCodeToComboIndex2 = intLoop
                    Exit Function
                End If
            Next
        Catch ex As System.Exception
            fnCodeToComboIndex2 = 0
        End Try

    End Function

    ''' <summary>
    ''' Converts by type name rather than by a cast check, returning Nothing for any other type
    ''' instead of throwing.
    ''' </summary>
    Public Shared Function fnCtypeCodeItems(ByVal obItem As Object) As CodeItems
        If TypeName(obItem).ToString.ToUpper = "CODEITEMS" Then
            Return CType(obItem, CodeItems)
        Else
            Return Nothing
        End If
    End Function

#End Region

#Region "New Excel output function "
    '엑셀 출력 루틴

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal ZeroWidthExceptTF As Boolean)
        ' These overloads reach the full form with blnExceptTF True and the single exclusion word
        ' given. With "" as that word, columns whose header is empty are left out.
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, ZeroWidthExceptTF)
    End Sub

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView)
        fnExcelOutput(TargetList, "", "", enExcelOutput.All, False)
    End Sub

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal FileName As String, ByVal ZeroWidthExceptTF As Boolean)
        fnExcelOutput(TargetList, "", FileName, enExcelOutput.All, ZeroWidthExceptTF)
    End Sub

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal FileName As String)
        ' Here the exclusion word is a single space, so columns with an empty header stay in.
        fnExcelOutput(TargetList, " ", FileName, enExcelOutput.All, False)
    End Sub

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal strExcept As String, ByVal FileName As String)
        fnExcelOutput(TargetList, strExcept, FileName, enExcelOutput.All, False)
    End Sub

    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, ByVal strExcept As String, ByVal FileName As String, ByVal OutputTarget As enExcelOutput, ByVal ZeroWidthExceptTF As Boolean)
        fnExcelOutput(TargetList, FileName, OutputTarget, ZeroWidthExceptTF, True, strExcept)
    End Sub

    ''' <summary>
    ''' Asks for a file name, writes the list's column headers and the chosen rows as CSV in code
    ''' page 949, then opens the file with its associated program. With blnExceptTF True,
    ''' strExceptKeyWord lists headers to leave out; with False, it lists the only headers kept;
    ''' with no words, every column is kept. ZeroWidthExceptTF also drops columns of width 0.
    ''' </summary>
    Public Shared Sub fnExcelOutput(ByVal TargetList As ListView, _
                                ByVal FileName As String, _
                                ByVal OutputTarget As enExcelOutput, _
                                ByVal ZeroWidthExceptTF As Boolean, _
                                ByVal blnExceptTF As Boolean, _
                                ByVal ParamArray strExceptKeyWord As String())

        Dim FormatSuccessTF As Boolean = False

        Try

            Dim objFileSave As SaveFileDialog = New SaveFileDialog()

            FileName = FileName.Replace(" ", "")
            If FileName.Length = 0 Then
                ' The suggested name is today's date, or the given name plus the date, always with
                ' a .csv extension.
                objFileSave.FileName = Now.ToString("yyyyMMdd") & ".csv"
            Else
                objFileSave.FileName = FileName & "_" & Now.ToString("yyyyMMdd") & ".csv"
            End If

            objFileSave.Filter = "Excel file (*.csv)|*.csv;*.xls|All files (*.*)|*.*"

            If objFileSave.ShowDialog() = Windows.Forms.DialogResult.OK Then

                FileName = objFileSave.FileName
                ' FileMode.Create replaces an existing file. A file open in another program raises
                ' the IOException handled below.
                Dim objFileStream As New FileStream(objFileSave.FileName, FileMode.Create)
                Dim objWriterToLine As BinaryWriter = New BinaryWriter(objFileStream)
                Try

                Dim strTitle As String = ""
                Dim strExcept As String = ""
                Dim bytString() As Byte
                Dim ColumnCount As Integer = 0
                Dim blnExcept As Boolean
                Dim Ex_Keyword As String

                For ColumnCount = 0 To TargetList.Columns.Count - 1
                    blnExcept = True
                    For Each Ex_Keyword In strExceptKeyWord
                        ' A header equal to a word gives Not blnExceptTF and stops the loop. Every
                        ' non-matching word sets blnExceptTF, so the final value depends only on
                        ' whether any word matched.
                        If TargetList.Columns(ColumnCount).Text = Ex_Keyword Then
                            blnExcept = Not blnExceptTF
                            Exit For
                        Else
                            blnExcept = blnExceptTF
                        End If
                    Next
                    ' Header cells are quoted with inner quotes doubled, so a header Say "A"
                    ' becomes "Say ""A""".
                    If blnExcept And (ZeroWidthExceptTF = False Or _
                        (ZeroWidthExceptTF And TargetList.Columns(ColumnCount).Width > 0)) Then _
                            strTitle = strTitle & """" & TargetList.Columns(ColumnCount).Text.Replace("""", """""") & """" & ","
                Next
                strTitle = strTitle.TrimEnd(",")
                ' Rows end in a line feed only.
                strTitle &= vbLf

                ' Code page 949 without a byte-order mark, so readers must assume that code page
                ' to show Hangul correctly.
                bytString = System.Text.Encoding.GetEncoding(949).GetBytes(strTitle)

                strTitle = ""

                objWriterToLine.Write(bytString)


                Select Case OutputTarget
                    Case enExcelOutput.All
                        For Each objList As ListViewItem In TargetList.Items
                            objWriterToLine.Write(fnReturnExcelRowData(objList, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next
                    Case enExcelOutput.Checked
                        For Each objList As ListViewItem In TargetList.CheckedItems
                            objWriterToLine.Write(fnReturnExcelRowData(objList, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next

                    Case enExcelOutput.Selected
                        For Each objList As ListViewItem In TargetList.SelectedItems
                            objWriterToLine.Write(fnReturnExcelRowData(objList, TargetList, ZeroWidthExceptTF, blnExceptTF, strExceptKeyWord))
                        Next
                End Select

                Finally
                objWriterToLine.Close()
                objFileStream.Close()
                End Try
                ' Set only when writing finished. A cancelled dialog or an error leaves it False,
                ' and the file is not opened.
                FormatSuccessTF = True
            Else
                FileName = ""
            End If

            objFileSave.Dispose()

        Catch ex As System.IO.IOException
            MsgBox("'" & FileName & "' 파일은" & vbCrLf & "다른 프로세스에서 사용 중이므로 프로세스에서 액세스할 수 없습니다.", MsgBoxStyle.Exclamation)
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnExcelOutput", ex)
        End Try

        If FormatSuccessTF Then
            Try
                ' Opens the file with whatever program the shell associates with its extension.
                Process.Start(FileName)
            Catch ex As System.Exception
                MsgBox("엑셀 프로그램을 실행할 수 없습니다.", MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds one CSV line for a row using the same column filter as the header, so the cells line
    ''' up. Ideographic spaces, as stored by fnFormatEnterReplace, become line feeds inside the
    ''' quoted cell. A row with fewer subitems than columns throws; the error is reported and an
    ''' empty byte array is returned, so that row is missing from the file.
    ''' </summary>
    Private Shared Function fnReturnExcelRowData(ByVal TarLvItem As ListViewItem, _
                                    ByVal TargetList As ListView, _
                                    ByVal ZeroWidthExceptTF As Boolean, _
                                    ByVal blnExceptTF As Boolean, _
                                    ByVal ParamArray strExceptKeyWord As String()) As Byte()

        Dim ColumnCount As Integer = 0
        Dim strExcept As String = ""
        Dim strTitle As String = ""
        ' Starts as the bytes of an empty string, which is what a failed row returns.
        Dim bytString() As Byte = System.Text.Encoding.GetEncoding(949).GetBytes(strTitle)
        Dim blnExcept As Boolean
        Dim Ex_Keyword As String

        Try
            For ColumnCount = 0 To TargetList.Columns.Count - 1
                blnExcept = True
                For Each Ex_Keyword In strExceptKeyWord
                    If TargetList.Columns(ColumnCount).Text = Ex_Keyword Then
                        blnExcept = Not blnExceptTF
                        Exit For
                    Else
                        blnExcept = blnExceptTF
                    End If
                Next
                If blnExcept And (ZeroWidthExceptTF = False Or _
                    (ZeroWidthExceptTF And TargetList.Columns(ColumnCount).Width > 0)) Then
                    strExcept = """" & TarLvItem.SubItems(ColumnCount).Text.Replace("　", vbLf).Replace("""", """""") & """"
                    strTitle = strTitle & strExcept & ","
                End If
            Next
            strTitle = strTitle.TrimEnd(",")
            strTitle &= vbLf

            bytString = System.Text.Encoding.GetEncoding(949).GetBytes(strTitle)
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnReturnExcelRowData", ex)
        End Try

        Return bytString
    End Function

#End Region

#Region "New ViewWebPage function "

    ''' <summary>
    ''' Opens the address in a new window through the late-bound InternetExplorer.Application COM
    ''' object. Any failure is ignored.
    ''' </summary>
    Public Shared Sub fnViewWebPage(ByVal LinkURL As String)
        'LinkURL 로 지정된 URL로 웹페이지로 보인다.
        Try
            Dim objBroswer As Object
            objBroswer = CreateObject("InternetExplorer.Application")
            objBroswer.Navigate2(LinkURL)   'Navigate2쓰면 똑같은 새창 못 열음.
            objBroswer.Visible = True

        Catch ex As System.Exception
        End Try
    End Sub

    Public Shared Sub fnViewWebPage(ByVal LinkURL As String, ByVal ParamArray pa() As CodeItems)
        fnViewWebPage(LinkURL, "ASCII", pa)
    End Sub

    ''' <summary>
    ''' Posts the CodeItems as form fields. Each name comes from CodeAString and each value from
    ''' CodeData, with '&amp;' and '=' removed rather than URL-encoded, so ("id", "a&amp;b") sends
    ''' "id=ab". The body is encoded as EncodingDiv names; an unknown name falls back to ASCII.
    ''' </summary>
    Public Shared Sub fnViewWebPage(ByVal LinkURL As String, ByVal EncodingDiv As String, ByVal ParamArray pa() As CodeItems)
        Try
            Dim Target As String = LinkURL
            Dim objBroswer As Object
            Dim HeaderString As String
            Dim TargetFrameName As String
            Dim PostData As Object
            Dim TargetFrame As Long

            '쿼리 패스트링 구하는 부분
            objBroswer = CreateObject("InternetExplorer.Application")

            Dim Quary_String As String = ""
            Try
                For Each Item As CodeItems In pa
                    Quary_String &= "&" & Item.CodeAString.Replace("&", "").Replace("=", "") & "=" & Item.CodeData.Replace("&", "").Replace("=", "")
                Next
                ' Drops the leading '&' before the first pair.
                Quary_String = Quary_String.TrimStart("&")
            Catch ex As System.Exception
            Finally
            End Try

            '멤버변수 구하기
            TargetFrame = 0
            TargetFrameName = ""
            ' ASCII is the default body before the encoding choice below.
            PostData = System.Text.Encoding.ASCII.GetBytes(Quary_String)

            Select Case EncodingDiv.ToString.ToUpper
                Case "ASCII"
                    PostData = System.Text.Encoding.ASCII.GetBytes(Quary_String)
                Case "EUC-KR"
                    PostData = System.Text.Encoding.GetEncoding("euc-kr").GetBytes(Quary_String)
                Case "UTF-8"
                    PostData = System.Text.Encoding.UTF8.GetBytes(Quary_String)
                Case Else
                    Try
                        PostData = System.Text.Encoding.GetEncoding(EncodingDiv.ToString).GetBytes(Quary_String)
                    Catch ex As System.Exception
                        PostData = System.Text.Encoding.ASCII.GetBytes(Quary_String)
                    End Try
            End Select

            ' This header makes the browser send PostData as a form POST.
            HeaderString = "Content-Type: application/x-www-form-urlencoded" & vbNewLine

            ' Frame 0 and an empty frame name load the page in the browser's own window.
            objBroswer.navigate2(Target, TargetFrame, TargetFrameName, PostData, HeaderString)
            objBroswer.Visible = True

        Catch ex As System.Exception
        End Try
    End Sub
#End Region

#Region "New logis trace view function "

    ''' <summary>
    ''' Maps carrier display names to LogisCompany values; an unknown name does nothing.
    ''' </summary>
    Public Shared Sub fnViewLogisInfo(ByVal strLogis As String, ByVal strLogiseNumber As String)
        Select Case strLogis
            Case "삼성HTH"
                fnViewLogisInfo(DF.LogisCompany.SamsungHTH, strLogiseNumber)
            Case "한진택배"
                fnViewLogisInfo(DF.LogisCompany.Hanjin, strLogiseNumber)
            Case "로젠택배"
                fnViewLogisInfo(DF.LogisCompany.Logen, strLogiseNumber)
        End Select
    End Sub

    ''' <summary>
    ''' Hyphens are removed from the tracking number, and an empty number opens nothing. Otherwise
    ''' the carrier's tracking page is opened with the number as its query value.
    ''' </summary>
    Public Shared Sub fnViewLogisInfo(ByVal enLogis As LogisCompany, ByVal strLogiseNumber As String)
        Dim strLogisCompanyLink As String = ""

        Try
            strLogiseNumber = strLogiseNumber.Replace("-", "")
            If strLogiseNumber.Length > 0 Then
                Select Case enLogis
                    Case DF.LogisCompany.SamsungHTH
                        strLogisCompanyLink = "https://cjhth.com/homepage/searchTraceGoods/SearchTraceDtdShtno.jhtml?dtdShtno=" & strLogiseNumber
                    Case DF.LogisCompany.Hanjin
                        strLogisCompanyLink = "http://www.hanjinexpress.hanjin.net/customer/plsql/hddcw07.result?wbl_num=" & strLogiseNumber
                    Case DF.LogisCompany.Logen
                        strLogisCompanyLink = "http://d2d.ilogen.com/d2d/delivery/invoice_tracesearch_quick.jsp?slipno=" & strLogiseNumber
                End Select
                fnViewWebPage(strLogisCompanyLink)
            End If

        Catch ex As System.Exception

        End Try
    End Sub

#End Region

#Region "New Payment receipt view function "

    ''' <summary>
    ''' Opens the receipt page for a payment. strPayDiv is first rewritten into an order id built
    ''' from a prefix, part of the company key and intIdx. Then strPayWay, upper-cased and without
    ''' spaces, picks the page. Missing numbers show a notice. Returns True only when a page was
    ''' opened.
    ''' </summary>
    Public Shared Function fnViewReceipt(ByVal strPayWay As String, ByVal strCreditNum As String, ByVal strPayDiv As String, _
                                         ByVal intIdx As Integer, ByVal strCompanyKey As String, ByVal strCompanyNum As String, ByVal strDocNumber As String) As Boolean
        fnViewReceipt = False
        Dim strLink As String = ""

        Try
            Select Case strPayDiv
                Case "F"
                    'T문자상담
                    strPayDiv = "TSMS_" & intIdx
                Case "G"
                    'T옵션관련
                    strPayDiv = "TOPT_" & intIdx
                Case "H"
                    'T스마트폰품목(은행대납)
                    strPayDiv = "TPAY_" & intIdx
                ' Characters 3 to 5 of the company key, so key "AB123CD" with index 7 gives
                ' "OPT_123_7".
                Case "I"
                    'S사이버핸드폰상담 opt2
                    strPayDiv = "OPT_" & Mid(strCompanyKey, 3, 3) & "_" & intIdx
                Case "J"
                    'S사이버핸드폰상담 sms2
                    strPayDiv = "SMS_" & Mid(strCompanyKey, 3, 3) & "_" & intIdx
                Case "K"
                    'S사이버스마트폰상담 sms3
                    strPayDiv = intIdx
                ' Characters 6 to 8 of the key are used here instead.
                Case "L"
                    'S사이버행정5개 sms4
                    strPayDiv = "SMS_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "M"
                    'S사이버행정5개 opt4
                    strPayDiv = "OPT_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "N"
                    'S사이버행정5개 web4
                    strPayDiv = "WMP_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "O"
                    'S사이버행정5개 app4
                    strPayDiv = "DBW_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "P"
                    'S사이버행정5개 edu4
                    strPayDiv = "EDU_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "Q"
                    'S사이버행정5개 sms4
                    strPayDiv = "SMS_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx
                Case "R"
                    'S사이버행정5개 opt4
                    strPayDiv = "OPT_" & Mid(strCompanyKey, 6, 3) & "_" & intIdx

                Case "S"
                    'S사이버대학상담5개 sms5/21
                    strPayDiv = "SMS_" & Mid(strCompanyKey, 3, 3) & "_" & intIdx
            End Select

            ' Accepts both the single-letter codes from fnSetComboPayWay and the Korean method
            ' names.
            Select Case strPayWay.Replace(" ", "").ToUpper
                Case "A", "신용카드"
                    If strCreditNum.Length = 0 Then
                        MsgBox("결제가 완료되지 않은 정보입니다.", MsgBoxStyle.Information)
                    Else

                        strLink = "http://pgweb.lgdacom.net/MpFlowCtrl?eventDiv1=search&eventDiv2=getReceipt&SYSTEM=NEW&TRANSACTIONID=" & strCreditNum
                    End If
                Case "B", "계좌이체", "실시간계좌이체"
                    If strCreditNum.Length = 0 Then
                        MsgBox("결제가 완료되지 않은 정보입니다.", MsgBoxStyle.Information)
                    Else
                        ' The account-transfer receipt uses the rewritten strPayDiv as its order
                        ' id; the other methods ignore it.
                        strLink = "http://pg.dacom.net/transfer/cashreceipt.jsp?orderid=" & strPayDiv & "&mid=YOUR_MERCHANT_ID&servicetype=SC0030"

                    End If
                Case "C"
                    If strCompanyNum.Length = 0 Then
                        MsgBox("계산서가 발행되지 않은 정보입니다.", MsgBoxStyle.Information)
                    Else
                        strLink = "http://group.hiworks.co.kr/Talnemex/bill/customer/" & strCompanyNum & "/" & strDocNumber
                    End If
                Case "E", "휴대폰", "휴대전화"
                    If strCreditNum.Length = 0 Then
                        MsgBox("결제가 완료되지 않은 정보입니다.", MsgBoxStyle.Information)
                    Else
                        strLink = "https://pgweb.dacom.net/MpFlowCtrl/MpFlowCtrl?eventDiv1=search&eventDiv2=getBankReceipt&trxid=" & strCreditNum & "&SYSTEM=NEW"
                    End If
            End Select

            ' An unknown payment method or a missing number leaves the link empty, so nothing
            ' opens and False is returned.
            If strLink.Length > 5 Then
                fnViewWebPage(strLink)
                fnViewReceipt = True
            End If
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnViewReceipt", ex)
        Finally

        End Try

    End Function

#End Region

#Region "New init Program update function "

    ''' <summary>
    ''' Runs the update check with the product name as the executable.
    ''' </summary>
    Public Shared Function fnInitProgramUpdate(ByVal ProjectCode As String, ByVal UpdateCheckTF As Boolean) As String
        Return fnInitProgramUpdate(ProjectCode, "", UpdateCheckTF)
    End Function

    ''' <summary>
    ''' Prepares the program at start-up, in order: swaps in a newer updater waiting in the Update
    ''' folder, reads the update schedule to find this project, then reads the project's own
    ''' document for the server state and address. When UpdateCheckTF is True, it compares the
    ''' listed files with the local ones and launches the updater when any is out of date. The
    ''' result is the server address as "ip,port" or "ip" on success; otherwise "-1" for
    ''' maintenance, "-2" for a failed read or unknown project, or "1" when the updater was started.
    ''' </summary>
    Public Shared Function fnInitProgramUpdate(ByVal ProjectCode As String, ByVal ExecFileName As String, ByVal UpdateCheckTF As Boolean) As String
        Dim Result As String = ""

        Dim errLv As Integer = 0
        Dim ProjectName As String = ""
        Dim FindedTF As Boolean = False
        Dim ServerStatusTF As Boolean = True
        Dim XmlAddress As String = ""
        Dim ServerIp As String = ""
        Dim ServerPort As String = ""
        Dim UpdateTF As Boolean = False

        Dim dsObjectList As DataSet = New DataSet("ObjectList")

        '업데이트용 업데이터 파일이 있는지 살펴서 최신화한다.
        Try
            ' A newer updater left in the Update folder replaces the one beside the program.
            If File.Exists(Application.StartupPath & "\Update\TalnemexUpdater.exe") Then
                Dim i As Integer = 0
                Dim ps() As System.Diagnostics.Process
                ps = Process.GetProcessesByName("TalnemexUpdater")
                ' The running updater holds its file, so it is killed before the replacement.
                If ps.Length > 0 Then
                    '업데이터 프로그램이 사용중이면 프로세스를 종료시킨다.(먼저 업데이터가 종료되어야 함.)
                    ps(0).Kill()
                    ' Waits up to five seconds, then up to five more half-second checks.
                    ps(0).WaitForExit(5000)

                    While ps(0).HasExited = False And i < 5
                        Threading.Thread.Sleep(500)
                        i += 1
                    End While
                End If

                ' File.Delete does not throw when the file is missing. The delete clears the way
                ' for Move, which fails if the target exists.
                File.Delete(Application.StartupPath & "\TalnemexUpdater.exe")
                File.Move(Application.StartupPath & "\Update\TalnemexUpdater.exe", Application.StartupPath & "\TalnemexUpdater.exe")
            End If

        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnInitProgramUpdate:1", ex)
        End Try

        Try
            Dim xmlSettings As New System.Xml.XmlReaderSettings()
            xmlSettings.DtdProcessing = System.Xml.DtdProcessing.Prohibit

            dsObjectList.Reset()
            Using xmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(TalnemexProgramInfo, xmlSettings)
                dsObjectList.ReadXml(xmlReader)
            End Using

            ' ReadXml names tables after the XML elements, so the document needs Project elements.
            For Each drProject As DataRow In dsObjectList.Tables("Project").Rows
                If drProject("CodeName").ToString.ToUpper = ProjectCode.ToUpper Then
                    ProjectName = drProject("ProjectName").ToString
                    XmlAddress = drProject("XmlAddress").ToString
                    FindedTF = True
                    Exit For
                End If
            Next

            ' An unlisted project ends in the Catch below as −2, without a message.
            If FindedTF = False Then
                Throw New System.Exception("업데이트 정책에 포함되지 않은 프로그램입니다.")
            End If

            dsObjectList.Reset()
            Using xmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(XmlAddress, xmlSettings)
                dsObjectList.ReadXml(xmlReader)
            End Using

            ' The ServerStatus of the first ServerConfig row decides availability. A value that
            ' does not convert to Boolean throws and also gives −2.
            ServerStatusTF = dsObjectList.Tables("ServerConfig").Rows(0)("ServerStatus")

            If ServerStatusTF = False Then
                MsgBox("지금은 서버 점검중으로 " & ProjectName & " 서비스 이용할 수 없습니다." & vbCrLf & "보다 자세한 사항은 (주)selvonia 홈페이지를 참고하여 주시기 바랍니다.[ErrorCode=-1]", MsgBoxStyle.Exclamation)
                errLv = -1
            End If

            '정상 프로그램일 경우 서버 정보를 셋팅한다. 
            If errLv = 0 Then
                ServerIp = dsObjectList.Tables("ServerConfig").Rows(0)("SetIp").ToString
                ServerPort = dsObjectList.Tables("ServerConfig").Rows(0)("SetPort").ToString
                ' A port, when present, is joined with a comma, the form SqlClient takes for Data
                ' Source.
                If ServerPort.Length > 0 Then
                    Result = ServerIp & "," & ServerPort
                Else
                    Result = ServerIp
                End If
            End If


            '업데이트 확인이 필요하고 정상 프로그램일 경우 업데이트 목록을 확인한다. 
            If UpdateCheckTF And errLv = 0 Then

                Dim strObjectName As String = ""
                Dim strObjectType As String = ""
                Dim intObjectSize As String = ""
                Dim strLocation As String = ""
                Dim strObjectVar As String = ""
                Dim strMakeDate As String = ""

                Try
                    For Each drRow As DataRow In dsObjectList.Tables("UpdateList").Rows
                        Try
                            ' Each row has its own Try, so a malformed row is skipped rather than
                            ' stopping the scan.
                            If CBool(drRow("EnableTF")) Then
                                strObjectName = drRow("ObjectName").ToString
                                strObjectType = drRow("ObjectType").ToString
                                intObjectSize = drRow("ObjectSize").ToString
                                strLocation = drRow("Location").ToString
                                strObjectVar = drRow("Version").ToString
                                strMakeDate = drRow("MakeDate").ToString

                                ' Rows of type "F" are never compared.
                                If strObjectType <> "F" Then
                                    ' The local file is looked for at
                                    ' StartupPath\Location\ObjectName.
                                    Dim drFile As New System.IO.FileInfo(Application.StartupPath & "\" & strLocation & "\" & strObjectName)
                                    Dim strFileVar As String = ""
                                    Dim dtmFileTime As Date = Nothing

                                    ' A missing file alone triggers an update.
                                    If drFile.Exists = False Then
                                        UpdateTF = True
                                        Exit For
                                    End If

                                    strFileVar = System.Diagnostics.FileVersionInfo.GetVersionInfo(drFile.FullName).FileVersion
                                    dtmFileTime = drFile.LastWriteTime

                                    ' exe and dll files compare version numbers through
                                    ' IsNewerVersion. All other types compare the listed MakeDate
                                    ' with the file's last write time.
                                    If ((strObjectType = "exe" Or strObjectType = "dll") AndAlso IsNewerVersion(strObjectVar, strFileVar)) Or _
                                       (DateTime.Compare(CDate(strMakeDate), dtmFileTime) > 0 And strObjectType <> "exe" And strObjectType <> "dll") Then
                                        UpdateTF = True
                                        Exit For
                                    End If
                                End If
                            End If
                        Catch ex As System.Exception

                        End Try
                    Next
                Catch ex As System.Exception

                End Try
            End If


        Catch ex As System.Exception
            ' Any failure above, including a network error or a missing table, sets −2.
            errLv = -2
        End Try

        Try
            If UpdateTF Then
                If errLv = 0 Then
                    If File.Exists(Application.StartupPath & "\TalnemexUpdater.exe") Then
                        ' The name passed to the updater defaults to the product name plus ".exe".
                        If ExecFileName.Length = 0 Then
                            ExecFileName = Application.ProductName & ".exe"
                        Else
                            ExecFileName &= ".exe"
                        End If
                        ' The project code and executable name are passed as two space-separated
                        ' arguments.
                        Process.Start(Application.StartupPath & "\TalnemexUpdater.exe", ProjectCode & " " & ExecFileName)
                        errLv = 1
                    Else
                        ' With no updater beside the program, the user is told to reinstall, and
                        ' the result stays the server address.
                        MsgBox("자동 업데이트를 실행할 수 없습니다." & vbCrLf & "최신 버전을 다운로드 받아 새로 설치하시기 바랍니다.[ErrorCode=100]", MsgBoxStyle.Information)
                    End If
                End If
            End If
        Catch ex As System.Exception
            fnErrorReportNcontrol("DF:fnInitProgramUpdate:3", ex)
        End Try

        ' A non-zero level replaces the address with its number as text, e.g. "-1".
        If errLv <> 0 Then Result = errLv

        Return Result
    End Function

    ''' <summary>
    ''' Compares as versions when both strings parse, so "1.10.0" beats "1.9.0". Otherwise it falls
    ''' back to string comparison, where "1.10" sorts before "1.9". A file without version
    ''' information gives Nothing for the old value, which compares as an empty string, so any
    ''' non-empty new value counts as newer.
    ''' </summary>
    Private Shared Function IsNewerVersion(ByVal strNew As String, ByVal strOld As String) As Boolean
        Dim verNew As Version = Nothing
        Dim verOld As Version = Nothing
        If Version.TryParse(strNew, verNew) AndAlso Version.TryParse(strOld, verOld) Then
            Return verNew > verOld
        End If
        Return strNew > strOld
    End Function


    Public Shared Function fnInitTalnemexDbConnection() As String
        Dim strIpAddress As String = ""
        Dim strPortNumber As String = ""
        Dim strConn As String = ""

        Return strConn
    End Function

#End Region

#Region "New SMS Send function "
    ''' <summary>
    ''' Queues an immediate SMS with the current time and no extra fields.
    ''' </summary>
    Public Shared Function fnSmsSend_Talnemex(ByVal strConn As SqlConnection, ByVal strAdminCode As String, ByVal PhoneNumber As String, ByVal Sender As String, ByVal MsgText As String) As Boolean
        Return fnSmsSend_Talnemex(strConn, strAdminCode, PhoneNumber, Sender, MsgText, False, Now, "", "", "", "")
    End Function

    ''' <summary>
    ''' Queues one SMS through a stored procedure in another database. Numbers shorter than six
    ''' characters return False without a call. The connection must be closed on entry and is closed
    ''' in Finally. True means the procedure ran without error, not that the message was delivered.
    ''' </summary>
    Public Shared Function fnSmsSend_Talnemex(ByVal strConn As SqlConnection, ByVal strAdminCode As String, ByVal PhoneNumber As String, ByVal Sender As String, ByVal MsgText As String, ByVal blnReserveTF As Boolean, ByVal dtSendDate As Date, ByVal strEtc3 As String, ByVal strMemberCode As String, ByVal strMemberName As String, ByVal strEtc6 As String) As Boolean

        Dim rtn As Boolean = False
        Dim PhoneTF As Boolean = True

        If PhoneNumber.Length < 6 Then PhoneTF = False
        Dim query As SqlCommand = strConn.CreateCommand

        If PhoneTF Then

            Try
                strConn.Open()
                query.CommandType = CommandType.StoredProcedure
                query.CommandText = "Emma..SP_SEND_SMS_FOR_TALNEMEX"

                With query.Parameters
                    .Clear()
                    ' The admin code goes into both AdminCode and TR_ETC2, and TR_ETC1 carries a
                    ' fixed marker.
                    .Add("@AdminCode", SqlDbType.Char).Value = strAdminCode
                    .Add("@TR_PHONE", SqlDbType.VarChar).Value = PhoneNumber
                    .Add("@TR_CALLBACK", SqlDbType.VarChar).Value = Sender
                    .Add("@TR_MSG", SqlDbType.VarChar).Value = MsgText
                    .Add("@ReserveTF", SqlDbType.Bit).Value = blnReserveTF
                    .Add("@TR_SENDDATE", SqlDbType.DateTime).Value = dtSendDate '현재 시각 혹은 예약 시간
                    .Add("@TR_ETC1", SqlDbType.VarChar).Value = "TALNEMEX"
                    .Add("@TR_ETC2", SqlDbType.VarChar).Value = strAdminCode
                    .Add("@TR_ETC3", SqlDbType.VarChar).Value = strEtc3
                    .Add("@TR_ETC4", SqlDbType.VarChar).Value = strMemberCode
                    .Add("@TR_ETC5", SqlDbType.VarChar).Value = strMemberName
                    .Add("@TR_ETC6", SqlDbType.VarChar).Value = strEtc6
                End With

                query.ExecuteNonQuery()
                rtn = True

            Catch ex As System.Exception
                rtn = False
                fnErrorReportNcontrol("DF:fnSmsSend_Talnemex", ex)
            Finally

                strConn.Close()
            End Try

            Return rtn
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' An SMS sent for a program rather than an academy (the mobile check): it goes through the same
    ''' queue, with no academy code and the program title in TR_ETC3.
    ''' </summary>
    Public Shared Function fnSmsSend_Ngram(ByVal strConn As SqlConnection, ByVal strProgramTitle As String, ByVal PhoneNumber As String, ByVal Sender As String, ByVal MsgText As String) As Boolean
        ' Immediate send: no reservation, and the current time as send date.
        Return fnSmsSend_Talnemex(strConn, "", PhoneNumber, Sender, MsgText, False, Now, strProgramTitle, "", "", "")
    End Function

#End Region

#Region "icon Finder 관련 함수 모음"

    ''' <summary>
    ''' Builds a new list of the MMS template images on each call, so each caller owns its list.
    ''' Every image is held at 120 by 122 pixels in 16-bit colour and keyed by its file name; the
    ''' bracketed comments give each template's category.
    ''' </summary>
    Public Shared Function fnGetMmsImageList() As ImageList
        Dim imageList32 As New ImageList

        With imageList32
            ' ImageList resizes every added image to this size.
            .ImageSize = New System.Drawing.Size(120, 122)
            .ColorDepth = ColorDepth.Depth16Bit
        End With

        ' [탄생_생일.30]
        imageList32.Images.Add("BirthDay1.jpg", My.Resources.BirthDay1)
        ' [탄생_기타.30]
        imageList32.Images.Add("BirthDay2.jpg", My.Resources.BirthDay2)
        ' [시즌_추석.9]
        imageList32.Images.Add("Chuseok1.jpg", My.Resources.Chuseok1)
        ' [시즌_추석.9]
        imageList32.Images.Add("Chuseok2.jpg", My.Resources.Chuseok2)
        ' [학교_입학식.11]
        imageList32.Images.Add("Entrance1.jpg", My.Resources.Entrance1)
        ' [학교_입학식.11]
        imageList32.Images.Add("Entrance1.jpg", My.Resources.Entrance1)
        ' [학교_졸업식.14]
        imageList32.Images.Add("Graduate1.jpg", My.Resources.Graduate1)
        ' [학교_졸업식.14]
        imageList32.Images.Add("Graduate2.jpg", My.Resources.Graduate2)
        ' [시즌_새해.9]
        imageList32.Images.Add("NewYear1.jpg", My.Resources.NewYear1)
        ' [시즌_새해.9]
        imageList32.Images.Add("NewYear2.jpg", My.Resources.NewYear2)
        ' [학교_개강.7]
        imageList32.Images.Add("Open1.jpg", My.Resources.Open1)
        ' [시즌_여름.20]
        imageList32.Images.Add("Summer1.jpg", My.Resources.Summer1)
        ' [시즌_겨울.40]
        imageList32.Images.Add("Winter1.jpg", My.Resources.Winter1)
        ' [시즌_크리스마스.26]
        imageList32.Images.Add("XMas1.jpg", My.Resources.XMas1)
        ' [시즌_크리스마스.26]
        imageList32.Images.Add("XMas2.jpg", My.Resources.XMas2)
        ' [탄생_생일.30]
        imageList32.Images.Add("BirthDay3.jpg", My.Resources.BirthDay3)
        ' [탄생_기타.30]
        imageList32.Images.Add("BirthDay4.jpg", My.Resources.BirthDay4)
        ' [수강취소][통보.2]
        imageList32.Images.Add("CancelLecture1.jpg", My.Resources.CancelLecture1)
        ' [강의휴강/보강][통보 .2]
        imageList32.Images.Add("CancelLecture2.jpg", My.Resources.CancelLecture2)
        ' [학교_입학식.11]
        imageList32.Images.Add("Entrance3.jpg", My.Resources.Entrance3)
        ' [학교_입학식.11]
        imageList32.Images.Add("Entrance4.jpg", My.Resources.Entrance4)
        ' [수강신청][소식.19]
        imageList32.Images.Add("NewReg1.jpg", My.Resources.NewReg1)
        ' [수강신청][마감.19]
        imageList32.Images.Add("NewReg2.jpg", My.Resources.NewReg2)
        ' [학교_개강.7]
        imageList32.Images.Add("Open2.jpg", My.Resources.Open2)
        ' [학교_개강.7]
        imageList32.Images.Add("Open3.jpg", My.Resources.Open3)
        ' [시즌_크리스마스.26]
        imageList32.Images.Add("SpecialLecture1.jpg", My.Resources.SpecialLecture1)
        ' [시즌_크리스마스.26]
        imageList32.Images.Add("SpecialLecture2.jpg", My.Resources.SpecialLecture2)
        ' [시즌_여름.20]
        imageList32.Images.Add("Summer2.jpg", My.Resources.Summer2)
        ' [시즌_여름.20]
        imageList32.Images.Add("Summer3.jpg", My.Resources.Summer3)
        ' [시즌_여름.20]
        imageList32.Images.Add("Summer4.jpg", My.Resources.Summer4)

        Return imageList32
    End Function

#End Region

End Class
