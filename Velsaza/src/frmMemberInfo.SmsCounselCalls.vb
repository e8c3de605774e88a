' Loads one member's SMS, counselling and call history from SQL Server into the form's list views,
' and reloads the member when a code or name is searched. The SMS list merges three sources for
' the month chosen in dtpDate, and its success, failure, manual and automatic counts feed the
' status bar panels. The counselling and call lists share the counsellor combo box as an optional
' filter and run only after isLoaded is set. Every loader opens the shared strConn, reuses the
' shared cmdSQL and dr, and closes the connection in Finally, so only one loader can use them at a
' time.
#Region " 사용자정보 폼 "
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports NControlLibrary

Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared reader reused by every loader; each loader assigns and closes it before the
    ''' connection closes, so only one reader is open on strConn at a time.
    ''' </summary>
    Dim dr As SqlDataReader

    Friend WithEvents lvSMS As System.Windows.Forms.ListView
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Fills lvSMS with nine columns per row from three monthly sources, in the same column order:
    ''' result text, send type, phone, message, send time, message number, month key or log table
    ''' name, a source flag and a source tag. The counters run across all three sources.
    ''' </summary>
    Private Sub UpdateMemberDetail_SMS()
        '문자내역
        If MemberCode.Length = 0 Then Return

        Try

            ' Each row adds one to either S or F and one to either Manual or Auto, so S+F and
            ' Manual+Auto both equal the row count.
            Dim intCount_S As Integer = 0
            Dim intCount_F As Integer = 0
            Dim intCount_Manual As Integer = 0
            Dim intCount_Auto As Integer = 0

            Dim statusCode As Integer

            Cursor = Cursors.WaitCursor
            lvSMS.BeginUpdate()
            lvSMS.Items.Clear()

            ' Opened once for the whole method; Finally closes it on success, on error and when
            ' the em_log table is absent.
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Builds the table name as the year followed by a two-digit month, so month 3 gives
            ' "03", and counts matching user tables to check that the month's table exists.
            cmdSQL.CommandText = "SELECT COUNT(NAME) CNT FROM Emma..SYSOBJECTS WHERE TYPE = 'U' AND NAME = 'em_log_" & dtpDate.Value.Year.ToString & dtpDate.Value.Month.ToString.PadLeft(2, "0") & "'"
            If cmdSQL.ExecuteScalar > 0 Then
                cmdSQL.CommandType = CommandType.Text
                ' The CASE turns each result code into text, and only code '0' becomes the success
                ' label, so the loop below tests that text. Rows whose tran_etc2 is the deleted
                ' marker are excluded here.
                cmdSQL.CommandText = "SELECT tran_pr, tran_phone, tran_date, tran_msg, tran_etc2, tran_etc3, CASE tran_rslt WHEN '0' THEN '성공' WHEN '1' THEN 'TIME OUT' WHEN 'B' THEN '음영지역' WHEN 'C' THEN 'Power Off' WHEN 'D' THEN '저장 개수 초과' WHEN '2' THEN '전화번호 오류' WHEN 'a' THEN '일시정지' WHEN 'b' THEN '단말기 오류' WHEN 'c' THEN '착신 거부' WHEN 'g' THEN 'SMS불가 단말기' ELSE '알수없음' END tran_rslt FROM Emma..em_log_" & dtpDate.Value.Year.ToString & dtpDate.Value.Month.ToString.PadLeft(2, "0") & " WHERE tran_etc1=@admincode AND tran_etc3=@code AND tran_etc2<>'삭제' "
                With cmdSQL.Parameters
                    ' Parameters are cleared because cmdSQL is shared and still holds parameters
                    ' from the existence check or an earlier loader.
                    .Clear()
                    .Add("@admincode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                End With
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    Do Until Not dr.Read
                        ' statusCode is also the list image index: 0 for success, 1 for any other
                        ' result text, including '알수없음'.
                        Select Case dr("tran_rslt")
                            Case "성공" '성공
                                statusCode = 0
                                intCount_S += 1
                            Case Else
                                statusCode = 1
                                intCount_F += 1
                        End Select
                        ' Only the exact manual-send label counts as manual; every other value
                        ' counts as automatic.
                        Select Case dr("tran_etc2")
                            Case "수동발신"
                                intCount_Manual += 1
                            Case Else
                                intCount_Auto += 1
                        End Select

                        With lvSMS.Items.Add(dr("tran_rslt"), statusCode)
                            .SubItems.Add(dr("tran_etc2"))
                            .SubItems.Add(dr("tran_phone"))

                            If dr("tran_etc2") = "삭제" Then
                                .SubItems.Add("이 메시지는 삭제되었습니다.", Color.Red, Color.White, New Font("굴림", 9.0F))
                            Else
                                ' CR/LF pairs become spaces so a multi-line message fits on one
                                ' list row.
                                .SubItems.Add(CStr(dr("tran_msg")).Replace(Chr(13) & Chr(10), " "))
                            End If
                            .SubItems.Add(Format(CDate(dr("tran_date")), "yy-MM-dd HH:mm"))
                            .SubItems.Add(dr("tran_pr"))
                            ' This source stores the year-month key, while the other two store the
                            ' full log table name, pass True for the flag and use their own tag.
                            .SubItems.Add(dtpDate.Value.Year.ToString & dtpDate.Value.Month.ToString.PadLeft(2, "0"))
                            .SubItems.Add(False)
                            .SubItems.Add("LG")
                        End With
                    Loop
                End If
            End If

            '2017-11
            Dim tMsgErrorText As String = String.Empty
            Dim tMsgType As String = String.Empty


            Dim tStatusCode As Short = 0

            Dim dt As DataTable

            dt = New DataTable

            ' ToString("yyyyMM") gives the same year and two-digit month as the manual padding
            ' above.
            strLogTableName = "SC_LOG_" & dtpDate.Value.ToString("yyyyMM")

            ' The log table name goes to the stored procedure as a parameter, and @TranResultTF is
            ' False here and in the later call.
            dt = fnGetExecProcSelect("Emma..SP_EMMA_SC_LOG_SELECT", New SqlParameter() _
                                        {
                                             New SqlParameter("@AdminCode", VARS.ACADEMY_CODE),
                                             New SqlParameter("@LogTable", strLogTableName),
                                             New SqlParameter("@MemberCode", MemberCode),
                                             New SqlParameter("@TranResultTF", False)
                                        }
                                    )

            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    ' Result status 6 is counted as success and every other value as failure; CInt
                    ' needs the column to hold a number.
                    Select Case CInt(drRow("TR_RSLTSTAT"))
                        Case 6 '성공
                            tStatusCode = 0
                            intCount_S += 1
                        Case Else 'Else 실패
                            tStatusCode = 1
                            intCount_F += 1
                    End Select
                    Select Case drRow("TR_ETC3")
                        Case "수동발신"
                            intCount_Manual += 1
                        Case Else
                            intCount_Auto += 1
                    End Select

                    ' The first column's text comes from SMSSEND.fnGetSmsErrorCodeToText applied
                    ' to the raw status. UseItemStyleForSubItems is False so the red
                    ' deleted-message cell keeps its own colours.
                    With lvSMS.Items.Add(SMSSEND.fnGetSmsErrorCodeToText(drRow("TR_RSLTSTAT")), tStatusCode)
                        .UseItemStyleForSubItems = False
                        .SubItems.Add(drRow("TR_ETC3"))
                        .SubItems.Add(drRow("TR_PHONE"))

                        ' Here deleted messages are not filtered out: a message type of "D" keeps
                        ' the row and its counts but hides the text.
                        If drRow("TR_MSGTYPE") = "D" Then
                            .SubItems.Add("이 메시지는 삭제되었습니다.", Color.Red, Color.White, New Font("굴림", 9.0F))
                        Else
                            .SubItems.Add(drRow("TR_MSG").ToString.Replace(Chr(13) & Chr(10), " "))
                        End If


                        ' The backslashes make the slashes literal, so the date shows with slashes
                        ' whatever the culture's date separator.
                        .SubItems.Add(Format(CDate(drRow("TR_SENDDATE")), "yyyy\/MM\/dd HH:mm"))
                        .SubItems.Add(drRow("TR_NUM"))
                        .SubItems.Add(strLogTableName)
                        .SubItems.Add(True)
                        .SubItems.Add("CNP")
                    End With
                Next
            End If

            '~2017-11

            strLogTableName = "msg_result_" & dtpDate.Value.ToString("yyyyMM")

            ' strLogTableName is reused for the third source, the msg_result_ table for the same
            ' month, so after this method it holds that name.
            dt = fnGetExecProcSelect("Emma..SP_SMS_LOG_SELECT_TEST", New SqlParameter() _
                                        {
                                             New SqlParameter("@AdminCode", VARS.ACADEMY_CODE),
                                             New SqlParameter("@LogTable", strLogTableName),
                                             New SqlParameter("@MemberCode", MemberCode),
                                             New SqlParameter("@TranResultTF", False)
                                        }
                                    )

            If dt.Rows.Count > 0 Then
                For Each drRow As DataRow In dt.Rows
                    ' Only status 100 counts as success for this source, unlike 6 above.
                    Select Case CInt(drRow("TR_RSLTSTAT"))
                        Case 100 '성공
                            tStatusCode = 0
                            intCount_S += 1
                        Case Else 'Else 실패
                            tStatusCode = 1
                            intCount_F += 1
                    End Select
                    Select Case drRow("TR_ETC3")
                        Case "수동발신"
                            intCount_Manual += 1
                        Case Else
                            intCount_Auto += 1
                    End Select

                    ' This source's result text comes straight from the ResultMsg column, with no
                    ' code-to-text call.
                    With lvSMS.Items.Add(drRow("ResultMsg"), tStatusCode)
                        .UseItemStyleForSubItems = False
                        .SubItems.Add(drRow("TR_ETC3"))
                        .SubItems.Add(drRow("TR_PHONE"))

                        ' A null MsgDelete means the message is kept; any non-null value shows the
                        ' red deleted notice.
                        If IsDBNull(drRow("MsgDelete")) Then
                            .SubItems.Add(drRow("TR_MSG").ToString.Replace(Chr(13) & Chr(10), " "))
                        Else
                            .SubItems.Add("이 메시지는 삭제되었습니다.", Color.Red, Color.White, New Font("굴림", 9.0F))
                        End If
                        .SubItems.Add(Format(CDate(drRow("TR_SENDDATE")), "yyyy\/MM\/dd HH:mm"))
                        .SubItems.Add(drRow("TR_NUM"))
                        .SubItems.Add(strLogTableName)
                        .SubItems.Add(True)
                        .SubItems.Add("NEW")
                    End With
                Next
            End If

            ' dr is opened only when the month's em_log table exists.
            If dr IsNot Nothing Then dr.Close()
            ' The totals cover the rows of all three sources together, formatted by
            ' NPASS.FormatComma.
            StatusBarPanel2.Text = "전체전송 : " + NPASS.FormatComma(intCount_S + intCount_F) + "건"
            StatusBarPanel3.Text = "성공 : " + NPASS.FormatComma(intCount_S) + "건"
            StatusBarPanel4.Text = "실패 : " + NPASS.FormatComma(intCount_F) + "건"
            StatusBarPanel5.Text = "수동 : " + NPASS.FormatComma(intCount_Manual) + "건"
            StatusBarPanel6.Text = "자동 : " + NPASS.FormatComma(intCount_Auto) + "건"
        Catch ex As Exception
            ' The report includes the form caption and member code. Exit Sub still runs Finally,
            ' so the connection closes and EndUpdate matches the BeginUpdate above.
            COMMONFUNCTION.ErrorReports(Text + "(" + MemberCode + ")", ex.Message, ex.StackTrace)
            Exit Sub
        Finally
            strConn.Close()
            lvSMS.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A new counsellor choice refilters both the counselling and call lists with the same combo
    ''' text.
    ''' </summary>
    Private Sub cboCounselTeacher_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCounselTeacher.SelectedIndexChanged
        UpdateMemberDetail_Counsel()
        UpdateMemberDetail_CidList()
    End Sub

    ''' <summary>
    ''' Returns at once until isLoaded is set. In the query, a row shows when its ViewMode is null
    ''' or 'A'/'B', when it belongs to the logged-in user, or for admin users, newest first.
    ''' </summary>
    Private Sub UpdateMemberDetail_Counsel()
        '상담내역
        If Not isLoaded Then Return
        If MemberCode.Length = 0 Then Return

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT no AS idx, code, c_div, c_how, c_counsel, c_result, c_teacher, " & _
                                 "c_isview, c_important, regdate FROM Member_Counsel WHERE code=@code" & _
                                 " AND (ViewMode IS NULL OR ViewMode IN ('A', 'B') OR UserId = @UserId  OR @IsAdmin = 1) "
            ' Index 0 means no counsellor filter; the @teacher value is still added, but the SQL
            ' only uses it when this clause is appended.
            If cboCounselTeacher.SelectedIndex > 0 Then cmdSQL.CommandText += "AND c_teacher=@teacher "
            cmdSQL.CommandText += "ORDER BY regdate DESC"
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
                .Add("@teacher", SqlDbType.VarChar).Value = cboCounselTeacher.Text
                .Add("@UserId", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@IsAdmin", SqlDbType.Bit).Value = VARS.IS_ADMIN_USER
            End With
            dr = cmdSQL.ExecuteReader
            lvCounsel.BeginUpdate()
            lvCounsel.Items.Clear()
            If dr.HasRows Then
                Do Until Not dr.Read
                    ' The image index is c_important minus one, so importance 1 shows image 0; a
                    ' value of 0 would give -1.
                    With lvCounsel.Items.Add(CType(dr("regdate"), Date).ToShortDateString, CInt(dr("c_important")) - 1)
                        .SubItems.Add(dr("c_div"))
                        .SubItems.Add(dr("c_how"))
                        .SubItems.Add(dr("c_counsel").ToString.Replace(Chr(13) & Chr(10), " "))
                        .SubItems.Add(dr("c_teacher"))
                        ' The record number goes in the last column, so each row can be traced
                        ' back to its Member_Counsel record.
                        .SubItems.Add(dr("idx"))
                    End With
                Loop
            End If
            lvCounsel.EndUpdate()
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text + "(" + MemberCode + ")", ex.Message, ex.StackTrace)
            Exit Sub
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub UpdateMemberDetail_CidList()
        '통화내역
        If Not isLoaded Then Return
        If MemberCode.Length = 0 Then Return

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Returns at most 20 calls, newest first by No, optionally limited to calls whose
            ' receiver is the chosen counsellor.
            cmdSQL.CommandText = "SELECT TOP 20 No, p_Div, p_Phone, p_Title, p_Code, " & _
                                "p_CallDate, p_Receiver, p_Memo FROM PhoneBook_List WHERE p_Code=@code "
            If cboCounselTeacher.SelectedIndex > 0 Then cmdSQL.CommandText += "AND p_Receiver=@Teacher "
            cmdSQL.CommandText += "ORDER BY No DESC "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Teacher", SqlDbType.VarChar).Value = cboCounselTeacher.Text
            End With
            dr = cmdSQL.ExecuteReader
            lvCidList.BeginUpdate()
            lvCidList.Items.Clear()
            Dim statcode As Short = 0
            If dr.HasRows Then
                Do Until Not dr.Read
                    ' The image is 1 for "S", 3 for lowercase "x" and 2 for anything else; with
                    ' VB's default binary comparison an uppercase "X" gets 2.
                    Select Case dr("p_Div")
                        Case "S"
                            statcode = 1
                        Case "x"
                            statcode = 3
                        Case Else
                            statcode = 2
                    End Select

                    ' Call time is shown with a two-digit year, for example "yy/MM/dd HH:mm".
                    With lvCidList.Items.Add(CType(dr("p_Calldate"), Date).ToString("yy/MM/dd HH:mm"), statcode)
                        .SubItems.Add(dr("p_Phone"))
                        .SubItems.Add(dr("p_Memo").ToString.Replace(Chr(13) & Chr(10), " "))
                        .SubItems.Add(dr("p_Receiver"))
                        .SubItems.Add(dr("No"))
                    End With
                Loop
            End If
            lvCidList.EndUpdate()
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text + "(" + MemberCode + ")", ex.Message, ex.StackTrace)
            Exit Sub
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mode 0 searches by code; info and details reload only when SearchMember returns True.
    ''' </summary>
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click

        If SearchMember(txtCode.Text, 0) Then
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

    End Sub

    ''' <summary>
    ''' Mode 1 searches by name; nothing reloads when the search fails.
    ''' </summary>
    Private Sub btnSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch2.Click

        If SearchMember(txtName.Text, 1) Then
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

    End Sub

    ''' <summary>
    ''' AndAlso makes SearchMember run only on Enter, so other keys don't trigger a search.
    ''' </summary>
    Private Sub txtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCode.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) AndAlso SearchMember(txtCode.Text, 0) Then
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the name box does the same as the name search button.
    ''' </summary>
    Private Sub txtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) AndAlso SearchMember(txtName.Text, 1) Then
            UpdateMemberInfo()
            UpdateMemberDetail()
        End If

    End Sub

End Class
#End Region
