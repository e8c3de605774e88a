' Queues text messages for an academy by calling a database stored procedure, and every send in
' the module ends in SendSms. SendSms applies the guest, flag, number-length and time-of-day
' guards, fills the time and date tokens, truncates fields and inserts the row. The AutoSendSms
' functions each look up recipients with a stored procedure in the academy's database, fill a
' template from VARS.Sms or VARS.SMS_USER, and send per row; the student ones go through
' SendSmsForMember, which picks parent or child numbers. The functions that touch the database
' open their own SqlConnection, close it in Finally and report exceptions from their Try block
' through COMMONFUNCTION.ErrorReports.
Imports System.Data.SqlClient

Module SMSSEND

    Function SendSms(ByVal phone As String, ByVal callback As String, ByVal msg As String, ByVal msgdiv As String, ByVal membercode As String) As Boolean
        Return SendSms(phone, callback, msg, msgdiv, membercode, Now)
    End Function

    ''' <summary>
    ''' Returns True once the stored procedure call completes without an exception, and False when a
    ''' guard rejects the message or the call fails; True means the row reached the database, not
    ''' that it was delivered.
    ''' </summary>
    Function SendSms(ByVal phone As String, ByVal callback As String, ByVal msg As String, ByVal msgdiv As String, ByVal membercode As String, ByVal reserve As Date) As Boolean

        '시간체크
        If VARS.TIME_SINK_TF = False Then Return False
        If VARS.IS_GUEST_USER = True Then Return False
        ' phone.Length is read outside the Try block, so a Nothing number raises a
        ' NullReferenceException to the caller instead of being reported.
        If phone.Length < 6 Then Return False

        ' When VARS.SmsTimeCheck is on, the current hour must fall between TimeBefore and
        ' TimeAfter, both inclusive; a TimeAfter of 4 or less is treated as an hour past midnight,
        ' so the window wraps.
        If VARS.SmsTimeCheck Then

            ' Example with TimeBefore 9 and TimeAfter 21: hour 8 is blocked here and hour 10
            ' passes. With TimeAfter 2, hour 1 passes this test because it is not past the early
            ' end hour, while hour 3 is blocked.
            If Now.Hour < VARS.TimeBefore AndAlso Not (VARS.TimeAfter <= 4 AndAlso Now.Hour <= VARS.TimeAfter) Then Return False
            ' Non-wrapping window: hours 0 to 4 are refused outright, and so is any hour after
            ' TimeAfter, e.g. 22 when TimeAfter is 21; hour 21 itself still sends.
            If VARS.TimeAfter > 4 Then
                If Now.Hour <= 4 Then
                    Return False
                ElseIf Now.Hour > VARS.TimeAfter Then
                    Return False
                End If
            ElseIf Now.Hour <= 4 Then
                If Now.Hour > VARS.TimeAfter Then
                    Return False
                End If
            End If

        End If

        ' The connection is created before the Try so the Finally block can close it; opening
        ' happens inside the Try, so a failure to connect is reported and turns into False.
        Dim ADMIN As New SqlConnection(DBCONN.ConnectionString)
        Dim cmAdmin As SqlCommand
        cmAdmin = ADMIN.CreateCommand

        ' Tokens are filled from the reserve time, not the current time, and without zero padding:
        ' 9:05 becomes 9시5분, while the date token uses MM월dd일 and gives 03월07일 for 7 March.
        msg = msg.Replace("[시간]", reserve.Hour & "시" & reserve.Minute & "분")
        msg = msg.Replace("[날짜]", reserve.ToString("MM월dd일"))

        '길이 체크
        If msg.Length > 100 Then
            msg = msg.Substring(0, 100)
        End If

        ' Phone and callback numbers are cut to 15 characters before going out as VarChar
        ' parameters.
        If phone.Length > 15 Then
            phone = phone.Substring(0, 15)
        End If

        If callback.Length > 15 Then
            callback = callback.Substring(0, 15)
        End If

        Try


            ADMIN.Open()

            cmAdmin.CommandType = CommandType.StoredProcedure
            ' The procedure is addressed with a database-qualified name, so it resolves
            ' independently of the database this connection opened on.
            cmAdmin.CommandText = "Emma..SP_SEND_SMS_FOR_VELSAZA2007"
            With cmAdmin.Parameters
                .Clear()
                ' The academy code goes out twice, as @AdminCode and as @TR_ETC2; the ETC fields
                ' carry the fixed tag VELSAZA2007, the message category, the member code and the
                ' logged-in user id alongside the message.
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@TR_PHONE", SqlDbType.VarChar).Value = phone
                .Add("@TR_CALLBACK", SqlDbType.VarChar).Value = callback
                .Add("@TR_MSG", SqlDbType.VarChar).Value = msg
                .Add("@TR_SENDDATE", SqlDbType.DateTime).Value = reserve
                .Add("@TR_ETC1", SqlDbType.VarChar).Value = "VELSAZA2007"
                .Add("@TR_ETC2", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                .Add("@TR_ETC3", SqlDbType.VarChar).Value = msgdiv
                .Add("@TR_ETC4", SqlDbType.VarChar).Value = membercode
                .Add("@TR_ETC5", SqlDbType.VarChar).Value = ""
                .Add("@TR_ETC6", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                ' MMS_TF False with an empty file path keeps this a plain text message.
                .Add("@MMS_TF", SqlDbType.Bit).Value = False
                .Add("@FILE_PATH1", SqlDbType.VarChar).Value = ""
            End With

            ' The affected-row count is ignored; reaching the next line is what counts as success.
            cmAdmin.ExecuteNonQuery()

            Return True


        Catch ex As Exception
            ' Failures are logged and reported to the caller as False rather than rethrown; the
            ' Finally block still closes the connection.
            Call COMMONFUNCTION.ErrorReports("SendSms", ex.Message, ex.StackTrace)
            Return False
        Finally
            ADMIN.Close()
        End Try


    End Function

    ''' <summary>
    ''' Routes one message to the parent number, the child number or both according to intReceiver
    ''' and returns how many SendSms calls succeeded, from 0 to 2. Each call uses the five-argument
    ''' overload, so the send time is the moment of the call.
    ''' </summary>
    Function SendSmsForMember(ByVal MobileParent As String, ByVal MobileChild As String, ByVal intReceiver As Integer, ByVal CallBack As String, ByVal Msg As String, ByVal MsgDiv As String, ByVal MemberCode As String, ByVal Reserve As Date, ByVal SmsSplit As Boolean) As Integer

        Dim i As Integer = 0
        Dim msgPhone As String = ""

        Try

            ' Receiver codes: 0 parent, 1 child, 2 both (child first), 3 parent with child
            ' fallback, 4 child with parent fallback; any other value sends nothing and returns 0.
            Select Case intReceiver
                Case 0

                    '단문
                    If SendSms(MobileParent, CallBack, Msg, MsgDiv, MemberCode) = True Then i = i + 1

                Case 1
                    If SendSms(MobileChild, CallBack, Msg, MsgDiv, MemberCode) = True Then i = i + 1
                Case 2

                    ' Both sends are counted separately, so this case returns 2, or 1 when one
                    ' number fails the guards in SendSms.
                    If SendSms(MobileChild, CallBack, Msg, MsgDiv, MemberCode) = True Then i = i + 1
                    If SendSms(MobileParent, CallBack, Msg, MsgDiv, MemberCode) = True Then i = i + 1

                Case 3
                    ' The test of more than 5 characters mirrors the rejection in SendSms of
                    ' numbers shorter than 6, so a number SendSms would refuse falls back to the
                    ' other one; e.g. an empty parent number sends to the child instead.
                    msgPhone = IIf(MobileParent.Length > 5, MobileParent, MobileChild)
                    If SendSms(msgPhone, CallBack, Msg, MsgDiv, MemberCode) = True Then i = i + 1

                Case 4
                    msgPhone = IIf(MobileChild.Length > 5, MobileChild, MobileParent)

                    If SendSms(msgPhone, CallBack, Msg, MsgDiv, MemberCode) = True Then
                        i = i + 1
                    End If

            End Select

        Catch ex As Exception
            ' An exception here, such as a Nothing number reaching the length check in SendSms, is
            ' logged and the count of sends made so far is still returned.
            Call COMMONFUNCTION.ErrorReports("SMSSEND::SendSmsForMember", ex.Message, ex.StackTrace)

        End Try

        Return i

    End Function

    ''' <summary>
    ''' Sends the attendance template for the given code: SP_GET_SMS_ATTEND in the academy's
    ''' database returns the recipient rows, and each row goes through SendSmsForMember with the
    ''' receiver setting and sender stored at SmsIndex_Attend. Returns True if at least one message
    ''' was queued.
    ''' </summary>
    Public Function AutoSendSms_Attend(ByVal _code As String) As Boolean

        ' When the isuse flag of this template is True the function returns False before touching
        ' the database.
        If VARS.Sms(VARS.SmsIndex_Attend).isuse = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""
        Dim iRes As Integer = 0

        '문자 보냈는지 확인용도
        Dim isSendsms As Boolean = False

        Try
            DB.Open()
            ' VARS.ACADEMY_CODE is used as the database name, so the stored procedure is resolved
            ' in the academy's own database.
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            ' iRes records the last step reached and is appended to the error report, so a logged
            ' failure shows where it stopped, e.g. 6 for a failed column read.
            iRes = 1
            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_ATTEND"

            iRes = 2
            cmDB.Parameters.Clear()
            cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code

            iRes = 3
            rdDB = cmDB.ExecuteReader

            iRes = 4
            If rdDB.HasRows Then


                iRes = 5
                While rdDB.Read

                    iRes = 6
                    ' Columns are assigned straight to String; a DBNull value throws
                    ' InvalidCastException, which lands in the Catch and skips the remaining rows.
                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    iRes = 7
                    sms = VARS.Sms(VARS.SmsIndex_Attend).sendtext.Replace("[학생]", name)
                    ' PriceCount from the row fills the [횟수] token after [학생] has been filled with
                    ' the name.
                    sms = sms.Replace("[횟수]", rdDB("PriceCount"))

                    iRes = 8

                    ' Mobile2 is passed as the parent number and Mobile1 as the child number.
                    ' SendSms opens its own connection, which matters because this one is still
                    ' busy with the open reader.
                    If SMSSEND.SendSmsForMember(mobile2, mobile1, VARS.Sms(VARS.SmsIndex_Attend).sendreceive _
                                       , VARS.Sms(VARS.SmsIndex_Attend).sender, sms, "등원", _code, Now, False) > 0 Then
                        iRes = 9
                        isSendsms = True
                    End If




                End While
            End If

            iRes = 10
            ' The reader is closed before returning; the Finally block then closes the connection.
            rdDB.Close()


            Return isSendsms

        Catch ex As Exception
            ' The error text joins the message, procedure name, code and iRes with slashes; on
            ' failure the function returns False even if earlier rows were already sent.
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_Attend", ex.Message & "/" & cmDB.CommandText & "/" & _code & "/" & iRes, ex.StackTrace)
            Return False
        Finally
            DB.Close()
        End Try

    End Function
    ''' <summary>
    ''' Sends the lateness template for the given code, using the same recipient lookup as
    ''' AutoSendSms_Attend and _time as the arrival time.
    ''' </summary>
    Public Function AutoSendSms_Delay(ByVal _code As String, ByVal _time As Date) As Boolean

        If VARS.Sms(VARS.SmsIndex_Delay).isuse = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""


        '문자 보냈는지 확인용도
        Dim isSendsms As Boolean = False

        Try
            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_ATTEND"

            cmDB.Parameters.Clear()
            cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    sms = VARS.Sms(VARS.SmsIndex_Delay).sendtext.Replace("[학생]", name)

                    sms = sms.Replace("[시간]", _time.Hour & "시" & _time.Minute & "분")
                    ' Both StartTime and _time are placed on the fixed date 2010-01-01 so only
                    ' their time of day is compared, and the absolute minute difference is used.
                    ' StartTime 14:00 with _time 14:17:45 gives 17분; an arrival at 13:50 gives
                    ' 10분, because the sign is dropped.
                    sms = sms.Replace("[지각분]", Math.Abs(DateDiff(DateInterval.Minute, CDate("2010-01-01 " & CDate(rdDB("StartTime")).ToString("HH:mm:ss")), CDate("2010-01-01 " & _time.ToString("HH:mm:ss")))) & "분")
                    sms = sms.Replace("[횟수]", rdDB("PriceCount"))

                    If SMSSEND.SendSmsForMember(mobile2, mobile1, VARS.Sms(VARS.SmsIndex_Delay).sendreceive _
                                       , VARS.Sms(VARS.SmsIndex_Delay).sender, sms, "지각", _code, Now, False) > 0 Then
                        isSendsms = True
                    End If


                End While
            End If

            rdDB.Close()


        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_Delay", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try

        ' The return sits after the Try, so unlike AutoSendSms_Attend a failure midway still
        ' returns True when an earlier row was sent.
        Return isSendsms

    End Function

    ''' <summary>
    ''' Sends the going-home template to the recipients SP_GET_SMS_HOME returns for the code, with
    ''' only the [학생] token filled.
    ''' </summary>
    Public Function AutoSendSms_Home(ByVal _code As String) As Boolean

        If VARS.Sms(VARS.SmsIndex_Home).isuse = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""


        Dim isSendsms As Boolean = False


        Try
            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_HOME"

            cmDB.Parameters.Clear()
            cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    sms = VARS.Sms(VARS.SmsIndex_Home).sendtext.Replace("[학생]", name)

                    If SMSSEND.SendSmsForMember(mobile2, mobile1, VARS.Sms(VARS.SmsIndex_Home).sendreceive _
                                       , VARS.Sms(VARS.SmsIndex_Home).sender, sms, "귀가", _code, Now, False) > 0 Then
                        isSendsms = True
                    End If


                End While
            End If

            rdDB.Close()


        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_Home", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try

        Return isSendsms

    End Function

    ''' <summary>
    ''' Sends the early-leave template through the same SP_GET_SMS_HOME lookup and the same 귀가
    ''' category as AutoSendSms_Home, adding _time in the [시간] token.
    ''' </summary>
    Public Function AutoSendSms_Early(ByVal _code As String, ByVal _time As Date) As Boolean

        If VARS.Sms(VARS.SmsIndex_Early).isuse = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""


        Dim isSendsms As Boolean = False


        Try
            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_HOME"

            cmDB.Parameters.Clear()
            cmDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = _code

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    sms = VARS.Sms(VARS.SmsIndex_Early).sendtext.Replace("[학생]", name)

                    sms = sms.Replace("[시간]", _time.Hour & "시" & _time.Minute & "분")

                    If SMSSEND.SendSmsForMember(mobile2, mobile1, VARS.Sms(VARS.SmsIndex_Early).sendreceive _
                                       , VARS.Sms(VARS.SmsIndex_Early).sender, sms, "귀가", _code, Now, False) > 0 Then
                        isSendsms = True
                    End If


                End While
            End If

            rdDB.Close()


        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_Early", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try

        Return isSendsms

    End Function

    ''' <summary>
    ''' Sends the vehicle template to the Car_Mobile numbers returned by SP_GET_SMS_BUS for the code
    ''' and today's weekday.
    ''' </summary>
    Public Function AutoSendSms_Bus(ByVal _code As String) As Boolean

        If VARS.Sms(VARS.SmsIndex_Bus).isuse = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile As String = ""
        Dim sms As String = ""


        Dim isSendsms As Boolean = False


        Try
            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_BUS"

            With cmDB.Parameters

                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = _code

                ' The weekday is passed as its one-character name wrapped in % wildcards, e.g.
                ' Monday gives %월%, taken from Now at the time of the call.
                Select Case Now.DayOfWeek
                    Case DayOfWeek.Sunday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%일%"
                    Case DayOfWeek.Monday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%월%"
                    Case DayOfWeek.Tuesday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%화%"
                    Case DayOfWeek.Wednesday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%수%"
                    Case DayOfWeek.Thursday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%목%"
                    Case DayOfWeek.Friday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%금%"
                    Case DayOfWeek.Saturday
                        .Add("@Car_Weak", SqlDbType.VarChar).Value = "%토%"
                End Select

            End With

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile = rdDB("Car_Mobile")

                    sms = VARS.Sms(VARS.SmsIndex_Bus).sendtext.Replace("[학생]", name)

                    ' The same number is given as both parent and child, so every receiver setting
                    ' resolves to Car_Mobile; setting 2 sends to it twice and counts 2.
                    If SMSSEND.SendSmsForMember(mobile, mobile, VARS.Sms(VARS.SmsIndex_Bus).sendreceive _
                                       , VARS.Sms(VARS.SmsIndex_Bus).sender, sms, "운행", _code, Now, False) > 0 Then
                        isSendsms = True
                    End If


                End While
            End If

            rdDB.Close()


        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_Bus", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try

        Return isSendsms

    End Function


    ''' <summary>
    ''' Sends the user attendance template for the id. It calls SendSms directly: Mobile2 is tried
    ''' for every row and Mobile1 is added when sendreceive is 1.
    ''' </summary>
    Public Function AutoSendSms_User_Attend(ByVal _id As String, ByVal _time As Date) As Boolean

        If VARS.SMS_USER(VARS.SMSINDEX_USER_ATTEND).isuse = True Then Return False
        ' The guest check here lets a guest session skip the database query; SendSms would refuse
        ' the send as well.
        If VARS.IS_GUEST_USER = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""

        Dim isSendsms As Boolean = False


        Try
            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_USER_ATTEND"

            With cmDB.Parameters
                .Clear()
                .Add("@UserID", SqlDbType.VarChar).Value = _id
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE

            End With

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    ' [학생] and [이름] are both replaced by the row's name, so templates written with
                    ' either token work.
                    sms = VARS.SMS_USER(VARS.SMSINDEX_USER_ATTEND).sendtext.Replace("[학생]", name)
                    sms = sms.Replace("[이름]", name)
                    sms = sms.Replace("[시간]", _time.Hour & "시" & _time.Minute & "분")

                    If SMSSEND.SendSms(mobile2, _
                                       VARS.SMS_USER(VARS.SMSINDEX_USER_ATTEND).sender, sms, "등원", _id) = True Then
                        isSendsms = True
                    End If

                    ' Any sendreceive value other than 1 leaves Mobile1 out.
                    If VARS.SMS_USER(VARS.SMSINDEX_USER_ATTEND).sendreceive = 1 Then
                        If SMSSEND.SendSms(mobile1, _
                                       VARS.SMS_USER(VARS.SMSINDEX_USER_ATTEND).sender, sms, "등원", _id) = True Then
                            isSendsms = True
                        End If

                    End If


                End While
            End If

            rdDB.Close()


            ' On failure the Catch returns False, even if a message was already queued for an
            ' earlier row.
            Return isSendsms

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_User_Attend", ex.Message, ex.StackTrace)
            Return False

        Finally
            DB.Close()
        End Try


    End Function


    ''' <summary>
    ''' Same flow as AutoSendSms_User_Attend, including the SP_GET_SMS_USER_ATTEND lookup, but with
    ''' the template at SMSINDEX_USER_HOME and category 귀가.
    ''' </summary>
    Public Function AutoSendSms_User_Home(ByVal _id As String, ByVal _time As Date) As Boolean

        If VARS.SMS_USER(VARS.SMSINDEX_USER_HOME).isuse = True Then Return False
        If VARS.IS_GUEST_USER = True Then Return False

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim name As String = ""
        Dim mobile1 As String = ""
        Dim mobile2 As String = ""
        Dim sms As String = ""

        Dim isSendsms As Boolean = False

        Try

            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_USER_ATTEND"

            With cmDB.Parameters
                .Clear()
                .Add("@UserID", SqlDbType.VarChar).Value = _id
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE

            End With

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    name = rdDB("Name")
                    mobile1 = rdDB("Mobile1")
                    mobile2 = rdDB("Mobile2")

                    sms = VARS.SMS_USER(VARS.SMSINDEX_USER_HOME).sendtext.Replace("[학생]", name)
                    sms = sms.Replace("[이름]", name)
                    sms = sms.Replace("[시간]", _time.Hour & "시" & _time.Minute & "분")

                    If SMSSEND.SendSms(mobile2, _
                                       VARS.SMS_USER(VARS.SMSINDEX_USER_HOME).sender, sms, "귀가", _id) = True Then
                        isSendsms = True
                    End If

                    If VARS.SMS_USER(VARS.SMSINDEX_USER_HOME).sendreceive = 1 Then
                        If SMSSEND.SendSms(mobile1, _
                                       VARS.SMS_USER(VARS.SMSINDEX_USER_HOME).sender, sms, "귀가", _id) = True Then
                            isSendsms = True
                        End If
                    End If

                End While
            End If

            rdDB.Close()


            Return isSendsms

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_User_Home", ex.Message, ex.StackTrace)
            Return False
        Finally
            DB.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sends the birthday template to the rows SP_GET_SMS_USER_BIRTHDAY returns and gives back how
    ''' many SendSms calls succeeded; 0 covers a disabled template, a guest session, no rows and a
    ''' failure alike.
    ''' </summary>
    Public Function AutoSendSms_User_Birthday() As Integer

        If VARS.SMS_USER(VARS.SMSINDEX_USER_BIRTHDAY).isuse = True Then Return 0
        If VARS.IS_GUEST_USER = True Then Return 0

        Dim DB As New SqlConnection(DBCONN.ConnectionString)
        Dim cmDB As SqlCommand
        Dim rdDB As SqlDataReader
        cmDB = DB.CreateCommand
        Dim receivecnt As Integer = 0
        Dim userid As String = ""
        Dim name As String = ""
        Dim mobile As String = ""
        Dim sms As String = ""

        Try

            DB.Open()
            DB.ChangeDatabase(VARS.ACADEMY_CODE)

            cmDB.CommandType = CommandType.StoredProcedure
            cmDB.CommandText = "SP_GET_SMS_USER_BIRTHDAY"

            With cmDB.Parameters
                .Clear()
                ' Today's year, month and day go through COMMONFUNCTION.sol2lun and the result is
                ' converted with CDate into the @LunarDate DateTime parameter; a result CDate
                ' cannot parse throws, and the function returns 0.
                .Add("@LunarDate", SqlDbType.DateTime).Value = CDate(COMMONFUNCTION.sol2lun(Now.Year, Now.Month, Now.Day))

            End With

            rdDB = cmDB.ExecuteReader

            If rdDB.HasRows Then

                While rdDB.Read

                    userid = rdDB("id")
                    name = rdDB("Name")
                    mobile = rdDB("Mobile")

                    sms = VARS.SMS_USER(VARS.SMSINDEX_USER_BIRTHDAY).sendtext.Replace("[학생]", name)
                    sms = sms.Replace("[이름]", name)

                    ' Each row gets one message to its Mobile column, with the row id as the
                    ' member code and category 기념일; duplicate rows receive duplicate messages.
                    If SMSSEND.SendSms(mobile, _
                                       VARS.SMS_USER(VARS.SMSINDEX_USER_BIRTHDAY).sender, sms, "기념일", userid) = True Then
                        receivecnt = receivecnt + 1
                    End If

                End While
                ' Returning inside the Try still runs the Finally block, which closes the
                ' connection along with the open reader.
                Return receivecnt
            Else
                Return 0
            End If


        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports("AutoSendSms_User_Birthday", ex.Message, ex.StackTrace)
            Return 0

        Finally
            DB.Close()
        End Try

    End Function

End Module
