Imports System.Data.SqlClient

''' <summary>
''' Velsaza's SMS module, after IxteTix's: every message is queued in the Emma database through
''' Emma..SP_SEND_SMS_FOR_VELSAZA2007. The automatic notices take their text, receiver choice and
''' sender number from the academy's templates loaded into VARS.SMS / VARS.SMS_USER at start-up;
''' a template whose SMSUserOrNot flag is True is switched off (index 0 is the empty, switched-off
''' template).
''' </summary>
Module SMSSEND

    ''' <summary>Queues the message for now.</summary>
    Function SendSms(ByVal phone As String, ByVal callback As String, ByVal msg As String, ByVal msgdiv As String, ByVal membercode As String) As Boolean
        ' Sends at once with reserve set to Now, never splitting the text.
        Return SendSms(phone, callback, msg, msgdiv, membercode, Now)
    End Function

    ''' <summary>
    ''' With SmsSplit a text over 80 bytes goes as two messages (the first 80 bytes, then the rest);
    ''' True only when every part was queued.
    ''' </summary>
    Function SendSms(ByVal phone As String, ByVal callback As String, ByVal msg As String, ByVal msgdiv As String, ByVal membercode As String, ByVal SmsSplit As Boolean) As Boolean
        ' Byte counts use Encoding.Default (the system code page), so where a split happens
        ' depends on the machine's encoding.
        If SmsSplit = False OrElse System.Text.Encoding.Default.GetByteCount(msg) <= 80 Then
            Return SendSms(phone, callback, msg, msgdiv, membercode, Now)
        End If
        ' Builds the longest leading run of characters whose byte count stays within 80.
        Dim first As String = ""
        For Each ch As Char In msg
            If System.Text.Encoding.Default.GetByteCount(first & ch) > 80 Then Exit For
            first &= ch
        Next
        Dim ok As Boolean = SendSms(phone, callback, first, msgdiv, membercode, Now)
        ' Both parts are always attempted, because ok is combined after the second send. The
        ' remainder is not measured again, so it is only cut by the 100-character limit in the
        ' core overload.
        Return SendSms(phone, callback, msg.Substring(first.Length), msgdiv, membercode, Now) And ok
    End Function

    ''' <summary>
    ''' Returns True once the procedure ran. The clock check (TIME_SINK_TF), a guest user or a
    ''' number shorter than 6 characters give False; errors are reported, not thrown.
    ''' </summary>
    Function SendSms(ByVal phone As String, ByVal callback As String, ByVal msg As String, ByVal msgdiv As String, ByVal membercode As String, ByVal reserve As Date) As Boolean

        '시간체크
        If VARS.TIME_SINK_TF = False Then Return False
        ' Guests, numbers under 6 characters, and numbers that COMMONFUNCTION.IsSmsDenied flags
        ' all return False without touching the database.
        If VARS.IS_GUEST_USER = True Then Return False
        If phone Is Nothing OrElse phone.Length < 6 Then Return False
        If COMMONFUNCTION.IsSmsDenied(phone) Then Return False

        Dim ADMIN As New SqlConnection(DBCONN.ConnectionString)
        Dim cmAdmin As SqlCommand = ADMIN.CreateCommand

        ' Placeholders are filled from the reserve time. For example, 14:05 gives "14시5분", since
        ' the minute is not padded. [날짜] pads month and day to two digits.
        msg = msg.Replace("[시간]", reserve.Hour & "시" & reserve.Minute & "분")
        msg = msg.Replace("[날짜]", reserve.ToString("MM월dd일"))

        '길이 체크
        If msg.Length > 100 Then msg = msg.Substring(0, 100)
        ' The 100-character cut above counts characters, not bytes, and applies after the
        ' placeholders are filled. Phone and callback are cut to 15 characters.
        If phone.Length > 15 Then phone = phone.Substring(0, 15)
        If callback.Length > 15 Then callback = callback.Substring(0, 15)

        Try
            ADMIN.Open()
            cmAdmin.CommandType = CommandType.StoredProcedure
            ' The procedure is named with its database, so it runs on the academy connection.
            cmAdmin.CommandText = "Emma..SP_SEND_SMS_FOR_VELSAZA2007"
            With cmAdmin.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@TR_PHONE", SqlDbType.VarChar).Value = phone
                .Add("@TR_CALLBACK", SqlDbType.VarChar).Value = callback
                .Add("@TR_MSG", SqlDbType.VarChar).Value = msg
                .Add("@TR_SENDDATE", SqlDbType.DateTime).Value = reserve
                ' The ETC fields carry the program code, academy code, message kind, member code
                ' and logged-in user. They let the sent-message logs be filtered by these values.
                .Add("@TR_ETC1", SqlDbType.VarChar).Value = VARS.VAR_DEF_ProgramCode
                .Add("@TR_ETC2", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@TR_ETC3", SqlDbType.VarChar).Value = msgdiv
                .Add("@TR_ETC4", SqlDbType.VarChar).Value = membercode
                .Add("@TR_ETC5", SqlDbType.VarChar).Value = ""
                .Add("@TR_ETC6", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@MMS_TF", SqlDbType.Bit).Value = False
                .Add("@FILE_PATH1", SqlDbType.VarChar).Value = ""
            End With
            cmAdmin.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("SendSms", ex.Message, ex.StackTrace)
            Return False
        Finally
            ' The connection is closed on every path, including the early Return inside Try.
            ADMIN.Close()
        End Try

    End Function

    ''' <summary>
    ''' intReceiver: 0 parent, 1 child, 2 both, 3 parent or else child, 4 child or else parent.
    ''' Returns how many messages were queued.
    ''' </summary>
    Function SendSmsForMember(ByVal MobileParent As String, ByVal MobileChild As String, ByVal intReceiver As Integer, ByVal CallBack As String, ByVal Msg As String, ByVal MsgDiv As String, ByVal MemberCode As String, ByVal Reserve As Date) As Integer
        ' Counts only successful sends. Case 2 sends to the child, then the parent, so it can
        ' return 2. Any other receiver value sends nothing and returns 0.
        Dim i As Integer = 0
        Try
            Select Case intReceiver
                Case 0
                    If SendSms(MobileParent, CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
                Case 1
                    If SendSms(MobileChild, CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
                Case 2
                    If SendSms(MobileChild, CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
                    If SendSms(MobileParent, CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
                Case 3
                    ' A number counts as present when it is longer than 5 characters. Otherwise
                    ' the other number is used.
                    If SendSms(IIf(MobileParent.Length > 5, MobileParent, MobileChild), CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
                Case 4
                    If SendSms(IIf(MobileChild.Length > 5, MobileChild, MobileParent), CallBack, Msg, MsgDiv, MemberCode, Reserve) Then i += 1
            End Select
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("SMSSEND::SendSmsForMember", ex.Message, ex.StackTrace)
        End Try
        Return i
    End Function

    ''' <summary>
    ''' Sends template SMS(idx) to one student (Member row by Code): [학생] becomes the name and each
    ''' (key, value) pair of repl is replaced in turn. True when at least one message was queued.
    ''' </summary>
    Private Function SendMemberTemplate(ByVal idx As Short, ByVal msgdiv As String, ByVal _code As String, ByVal reserve As Date, ByVal ParamArray repl() As String) As Boolean
        ' A template with SMSUserOrNot True is switched off, so nothing is read or sent.
        If VARS.SMS(idx).SMSUserOrNot = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand = DB.CreateCommand
        Dim rdDB As SqlDataReader
        Dim isSendsms As Boolean = False
        Try
            DB.Open()
            ' ISNULL turns missing mobiles into empty strings, so CStr works. SendSms then rejects
            ' them as shorter than 6 characters.
            cmDB.CommandText = "SELECT Name, ISNULL(Mobile1, '') Mobile1, ISNULL(Mobile2, '') Mobile2 FROM Member WHERE Code=@Code"
            cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code
            rdDB = cmDB.ExecuteReader
            While rdDB.Read
                Dim sms As String = VARS.SMS(idx).SMSSendText.Replace("[학생]", CStr(rdDB("Name")))
                ' repl is read as key, value pairs after [학생] is replaced. A trailing unpaired
                ' element is ignored. For example, ("[과목]", "수학") replaces every "[과목]".
                For i As Integer = 0 To repl.Length - 2 Step 2
                    sms = sms.Replace(repl(i), repl(i + 1))
                Next
                ' Mobile2 is passed as the parent number and Mobile1 as the child number.
                If SendSmsForMember(CStr(rdDB("Mobile2")), CStr(rdDB("Mobile1")), VARS.SMS(idx).SMSReceiveNumber, _
                                    VARS.SMS(idx).SMSSenderNumber, sms, msgdiv, _code, reserve) > 0 Then
                    isSendsms = True
                End If
            End While
            rdDB.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("SMSSEND::" & msgdiv, ex.Message & "/" & _code, ex.StackTrace)
        Finally
            DB.Close()
        End Try
        Return isSendsms
    End Function

#Region " 출결 "
    Public Function AutoSendSms_Attend(ByVal _code As String, ByVal _time As Date) As Boolean
        ' [시간] is filled here with the arrival time. SendSms later fills [시간] with the send time,
        ' but only where a template still has it, as in the no-argument notices.
        Return SendMemberTemplate(VARS.SMSINDEX_ATTEND, "등원", _code, Now, "[시간]", _time.Hour & "시" & _time.Minute & "분")
    End Function

    Public Function AutoSendSms_Delay(ByVal _code As String, ByVal _time As Date) As Boolean
        ' [지각분]: minutes between today's class start (SP_GET_SMS_ATTEND, as the kiosk reads it) and the arrival.
        Dim late As String = ""
        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As New SqlCommand("SP_GET_SMS_ATTEND", DB)
        cmDB.CommandType = CommandType.StoredProcedure
        cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code
        Try
            DB.Open()
            Dim rdDB As SqlDataReader = cmDB.ExecuteReader
            If rdDB.Read AndAlso Not IsDBNull(rdDB("StartTime")) Then
                ' Both times are placed on the same fixed day, so only the time of day is
                ' compared, and Abs makes an early arrival positive too. For example, a 14:00
                ' start and a 14:12 arrival give "12분". With no row or a null start, [지각분] becomes
                ' empty.
                late = Math.Abs(DateDiff(DateInterval.Minute, CDate("2010-01-01 " & CDate(rdDB("StartTime")).ToString("HH:mm:ss")), CDate("2010-01-01 " & _time.ToString("HH:mm:ss")))) & "분"
            End If
            rdDB.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("SMSSEND::지각", ex.Message & "/" & _code, ex.StackTrace)
        Finally
            DB.Close()
        End Try
        ' The delay notice is still sent if the start-time lookup failed.
        Return SendMemberTemplate(VARS.SMSINDEX_DELAY, "지각", _code, Now, "[시간]", _time.Hour & "시" & _time.Minute & "분", "[지각분]", late)
    End Function

    Public Function AutoSendSms_Home(ByVal _code As String, ByVal _time As Date) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_HOME, "귀가", _code, Now, "[시간]", _time.Hour & "시" & _time.Minute & "분")
    End Function

    Public Function AutoSendSms_Early(ByVal _code As String, ByVal _time As Date) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_EARLY, "조퇴", _code, Now, "[시간]", _time.Hour & "시" & _time.Minute & "분")
    End Function

    Public Function AutoSendSms_NoAttend(ByVal _code As String) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_NOATTEND, "결석", _code, Now)
    End Function

    Public Function AutoSendSms_Bus(ByVal _code As String) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_BUS, "운행", _code, Now)
    End Function
#End Region

#Region " 수강 / 수납 / 포인트 "
    Public Function AutoSendSms_SubjectAdd(ByVal _code As String, ByVal _subject As String, ByVal _price As Integer) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_SUBJECTADD, "수강등록", _code, Now, "[과목]", _subject, "[금액]", NControlLibrary.NPASS.FormatComma(CStr(_price)))
    End Function

    Public Function AutoSendSms_SubjectEnd(ByVal _code As String, ByVal _subject As String) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_SUBJECTEND, "수강종료", _code, Now, "[과목]", _subject)
    End Function

    Public Function AutoSendSms_Payment(ByVal _code As String, ByVal _price As Integer, ByVal _subjects As String) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_PAYMENT, "수납", _code, Now, "[금액]", NControlLibrary.NPASS.FormatComma(CStr(_price)), "[과목]", _subjects)
    End Function

    Public Function AutoSendSms_PaymentCMS(ByVal _code As String, ByVal _price As Integer, ByVal _payDate As String) As Boolean
        ' For CMS withdrawals the payment template's [과목] is filled with "CMS <payDate> 출금".
        Return SendMemberTemplate(VARS.SMSINDEX_PAYMENT, "수납", _code, Now, "[금액]", NControlLibrary.NPASS.FormatComma(CStr(_price)), "[과목]", "CMS " & _payDate & " 출금")
    End Function

    Public Function AutoSendSms_Point(ByVal _code As String, ByVal _point As Integer) As Boolean
        Return SendMemberTemplate(VARS.SMSINDEX_POINTADD, "에듀포인트 적립", _code, Now, "[포인트]", NControlLibrary.NPASS.FormatComma(CStr(_point)))
    End Function
#End Region

#Region " 직원 출퇴근 "
    Private Function SendUserTemplate(ByVal idx As Short, ByVal msgdiv As String, ByVal _id As String, ByVal _time As Date) As Boolean
        ' The guest check is repeated here so the Users row is not even read.
        If VARS.SMS_USER(idx).SMSUserOrNot = True Then Return False
        If VARS.IS_GUEST_USER = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand = DB.CreateCommand
        Dim rdDB As SqlDataReader
        Dim isSendsms As Boolean = False
        Try
            DB.Open()
            cmDB.CommandText = "SELECT name, ISNULL(Mobile, '') Mobile FROM Users WHERE id=@id"
            cmDB.Parameters.Add("@id", SqlDbType.VarChar).Value = _id
            rdDB = cmDB.ExecuteReader
            While rdDB.Read
                ' Both [학생] and [이름] are replaced with the staff member's name.
                Dim sms As String = VARS.SMS_USER(idx).SMSSendText.Replace("[학생]", CStr(rdDB("name"))).Replace("[이름]", CStr(rdDB("name")))
                sms = sms.Replace("[시간]", _time.Hour & "시" & _time.Minute & "분")
                ' The notice goes to the number set in the template (the director's phone).
                If SendSms(VARS.SMS_USER(idx).SMSSenderNumber, VARS.SMS_USER(idx).SMSSenderNumber, sms, msgdiv, _id, Now) Then isSendsms = True
            End While
            rdDB.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("SMSSEND::" & msgdiv, ex.Message & "/" & _id, ex.StackTrace)
        Finally
            DB.Close()
        End Try
        Return isSendsms
    End Function

    Public Function AutoSendSms_User_Attend(ByVal _id As String, ByVal _time As Date) As Boolean
        Return SendUserTemplate(VARS.SMSINDEX_USER_ATTEND, "출근", _id, _time)
    End Function

    Public Function AutoSendSms_User_Home(ByVal _id As String, ByVal _time As Date) As Boolean
        Return SendUserTemplate(VARS.SMSINDEX_USER_HOME, "퇴근", _id, _time)
    End Function
#End Region

#Region " 예약 발송 (메인 Timer) "
    ''' <summary>
    ''' Sends the date-driven notices whose template send time is timeOpt (1-13, the codes of
    ''' frmNewAutoSmsConfig): birthdays (기념일) and the pay-date reminders (납부일, 납부일-3/-5
    ''' before, 납부일3/5 after, to students still owing). Codes 7 and 10-13 are the evening or day
    ''' before, so they look one day ahead. Returns runningCount plus the messages queued.
    ''' </summary>
    Public Function AutoSendSms(ByVal timeOpt As Integer, ByVal runningCount As Integer) As Integer
        ' The send-time codes 7 and 10–13 look one day ahead. All other codes use today.
        Dim target As Date = Today
        If timeOpt = 7 OrElse (timeOpt >= 10 AndAlso timeOpt <= 13) Then target = Today.AddDays(1)

        Dim jobs As New List(Of Object())
        ' Each job holds the template index, the message kind, the query and the day it matches.
        ' PayDate is compared as a day of the month. For example, with target day 10, "납부일-3"
        ' looks for PayDate 13 and "납부일3" for PayDate 7 with money still owing.
        jobs.Add(New Object() {VARS.SMSINDEX_BIRTHDAY, "기념일", "SELECT Code FROM Member WHERE Status<>'퇴교' AND MONTH(Birth)=@M AND DAY(Birth)=@D", target})
        jobs.Add(New Object() {VARS.SMSINDEX_PAYDATE, "납부일", "SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상' AND PayDate=@D", target})
        jobs.Add(New Object() {VARS.SMSINDEX_PAYDATEBEFORE3, "납부일-3", "SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상' AND PayDate=@D", target.AddDays(3)})
        jobs.Add(New Object() {VARS.SMSINDEX_PAYDATEBEFORE5, "납부일-5", "SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상' AND PayDate=@D", target.AddDays(5)})
        jobs.Add(New Object() {VARS.SMSINDEX_PAYDATE3, "납부일3", "SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상' AND PayDate=@D AND Uncollect>0", target.AddDays(-3)})
        jobs.Add(New Object() {VARS.SMSINDEX_PAYDATE5, "납부일5", "SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상' AND PayDate=@D AND Uncollect>0", target.AddDays(-5)})

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            For Each job As Object() In jobs
                Dim idx As Short = job(0)
                ' Index 0 is the empty template. Jobs are skipped when their template is off or
                ' set for another time code.
                If idx = 0 OrElse VARS.SMS(idx).SMSUserOrNot OrElse VARS.SMS(idx).SMSSendTimeOpt <> timeOpt Then Continue For
                Dim day As Date = job(3)
                cmDB.CommandText = job(2)
                cmDB.Parameters.Clear()
                ' @M is added for every query, though only the birthday query uses it.
                cmDB.Parameters.Add("@M", SqlDbType.Int).Value = day.Month
                cmDB.Parameters.Add("@D", SqlDbType.Int).Value = day.Day
                ' All codes are read and the reader is closed before sending. This leaves the
                ' connection free and lets cmDB be reused for the next job.
                Dim codes As New List(Of String)
                Using rd As SqlDataReader = cmDB.ExecuteReader
                    While rd.Read
                        codes.Add(CStr(rd(0)))
                    End While
                End Using
                For Each code As String In codes
                    ' The count rises once per student who got at least one message. [납부일] shows
                    ' the matched day, not the target day.
                    If SendMemberTemplate(idx, CStr(job(1)), code, Now, "[납부일]", day.ToString("MM월dd일")) Then runningCount += 1
                Next
            Next
        Catch ex As Exception
            ' An error ends the remaining jobs, but the count gathered so far is still shown and
            ' returned.
            Call COMMONFUNCTION.ErrorReports("SMSSEND::AutoSendSms", ex.Message & "/" & timeOpt, ex.StackTrace)
        Finally
            DB.Close()
        End Try
        ' The notice reports the total, including the count passed in by the caller.
        If runningCount > 0 Then
            ' The fading "SMS 자동 발송" notice (with its sound when IS_AUTO_SMS_EFFECT).
            Dim frm As New frmAutoSending
            frm.lblMsg.Text = runningCount & "건의 SMS가 자동 발송되었습니다."
            frm.Show()
        End If
        Return runningCount
    End Function
#End Region

#Region " 수동 발송 "
    ''' <summary>A notice from the program's maker to a phone, sent in the academy's name.</summary>
    Public Function AdminSendSms(ByVal phone As String, ByVal msg As String) As Boolean
        ' The academy phone is the callback number. No member code is attached, and the text is
        ' not split.
        Return SendSms(phone, VARS.ACADEMY_TEL, msg, "관리자발신", "")
    End Function

    ''' <summary>
    ''' Opens the main window's quick-SMS panel on one student: the student's (or else the
    ''' parent's) mobile goes into the number box, ready for a message.
    ''' </summary>
    Public Sub SendMemberCodeSms(ByVal _code As String, ByVal _name As String, ByVal _mobile As String, ByVal _pmobile As Object, ByVal _formName As String)
        ' The student's mobile is used when longer than 5 characters, else the parent value
        ' (Nothing becomes "").
        Dim phone As String = IIf(_mobile IsNot Nothing AndAlso _mobile.Length > 5, _mobile, CStr(IIf(_pmobile Is Nothing, "", _pmobile)))
        If phone.Length < 6 Then
            MsgBox(_name & " 학생의 휴대폰 번호가 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim main As frmMainMDI = FindMainWindow()
        ' Without an open main window, nothing happens and no message is shown.
        If main Is Nothing Then Exit Sub
        main.ShowFastSms(phone, _name)
        COMMONFUNCTION.fnAddWorking("[" & _formName & "] SMS 준비(" & _code & ")")
    End Sub

    ''' <summary>
    ''' Sends one message to the checked (else the selected) rows of a student list: the phone
    ''' column is found by its header as in SendListEmail, the text is asked for, [학생] becomes
    ''' each name. Returns the number queued.
    ''' </summary>
    Public Function SendListSms(ByVal _ListView As ListView, ByVal _formName As String) As Integer
        ' Headers are matched after removing spaces and upper-casing, so "Mobile 1" matches
        ' "MOBILE1". If several columns match, the last one wins.
        Dim colName As Integer = -1, colCode As Integer = -1, colPhone As Integer = -1, colParent As Integer = -1
        For i As Integer = 0 To _ListView.Columns.Count - 1
            Select Case _ListView.Columns(i).Text.Replace(" ", "").ToUpper
                Case "학생명", "NAME", "수강생명", "이름" : colName = i
                Case "학생번호", "CODE" : colCode = i
                Case "학생휴대폰", "휴대폰1", "MOBILE1", "학생폰", "휴대폰" : colPhone = i
                Case "부모님휴대폰", "학부모휴대폰", "휴대폰2", "MOBILE2", "학부모폰", "연락처" : colParent = i
            End Select
        Next
        ' At least one phone column is required. Name and code columns are optional and default to
        ' "".
        If colPhone < 0 AndAlso colParent < 0 Then
            MsgBox("올바르지 않은 형식의 리스트가 호출되었습니다.", MsgBoxStyle.Exclamation)
            Return 0
        End If
        Dim rows As New List(Of ListViewItem)
        ' Checked rows are used first. Selected rows are used only when none is checked.
        For Each li As ListViewItem In _ListView.CheckedItems : rows.Add(li) : Next
        If rows.Count = 0 Then
            For Each li As ListViewItem In _ListView.SelectedItems : rows.Add(li) : Next
        End If
        If rows.Count = 0 Then
            MsgBox("SMS 전송대상을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Return 0
        End If
        Dim msg As String = InputBox(rows.Count & "명에게 보낼 메시지를 입력하세요. ([학생]은 이름으로 바뀝니다)", "SMS 전송")
        ' InputBox returns an empty string on Cancel, so cancelling sends nothing.
        If msg.Length = 0 Then Return 0

        Dim sent As Integer = 0, failed As Integer = 0
        For Each li As ListViewItem In rows
            ' The parent phone comes first, and the student phone is used when the parent number
            ' is under 6 characters. Math.Max keeps the index valid because IIf evaluates both
            ' branches even when the column is missing.
            Dim phone As String = IIf(colParent >= 0, li.SubItems(Math.Max(colParent, 0)).Text, "")
            If colPhone >= 0 AndAlso (phone.Length < 6) Then phone = li.SubItems(colPhone).Text
            Dim name As String = IIf(colName >= 0, li.SubItems(Math.Max(colName, 0)).Text, "")
            Dim code As String = IIf(colCode >= 0, li.SubItems(Math.Max(colCode, 0)).Text, "")
            ' Rows that SendSms refuses, such as short numbers, are counted as failed.
            If SendSms(phone, VARS.ACADEMY_TEL, msg.Replace("[학생]", name), "수동발신", code) Then sent += 1 Else failed += 1
        Next
        COMMONFUNCTION.ShowMsg(sent & "건의 메세지가 발신 되었습니다.(오류:" & failed & "건)", 2)
        If sent > 0 Then
            COMMONFUNCTION.fnAddWorking("[" & _formName & "] SMS 전송(" & sent & "건)")
            ' Called only when something was sent, and passed the sent count.
            COMMONFUNCTION.GenerateSMS(sent)
        End If
        Return sent
    End Function

    ''' <summary>
    ''' Returns the first open frmMainMDI, or Nothing if none is open.
    ''' </summary>
    Private Function FindMainWindow() As frmMainMDI
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmMainMDI Then Return CType(f, frmMainMDI)
        Next
        Return Nothing
    End Function
#End Region

    ''' <summary>The text for a gateway result code (TR_RSLTSTAT) in the sent-message logs.</summary>
    Public Function fnGetSmsErrorCodeToText(ByVal _code As Object) As String
        Dim code As Integer = 0
        ' DBNull and non-numeric codes read as pending. Codes 6 and 100 mean success, 0 means
        ' pending, and any other code shows as a failure with its number, for example "전송 실패(23)".
        If Not Integer.TryParse(CStr(IIf(IsDBNull(_code), "", _code)), code) Then Return "전송 대기"
        Select Case code
            Case 6, 100 : Return "전송 성공"
            Case 0 : Return "전송 대기"
            Case Else : Return "전송 실패(" & code & ")"
        End Select
    End Function

End Module
