' Shows and switches the automatic SMS settings stored in the SMS table. On load it builds a fixed
' set of list rows, one per message kind, each keyed by a code in the second column. It then
' merges the table's rows into them to fill in the message text, the on/off state and the send
' time. Buttons and double-click either open the message editor for the selected code or flip its
' IsUse flag, and every change reloads the list. All database work shares one connection and
' command held in fields, opened and closed around each operation.
Imports System.Data.SqlClient

Public Class frmNewAutoSmsConfig
    ''' <summary>
    ''' The connection and command are shared by every method here. Each operation must close the
    ''' connection before the next one opens it, because opening an already-open SqlConnection
    ''' throws.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Dim SmsDiv As String = ""

    ''' <summary>
    ''' The fixed rows must exist before UpdateList_SMS runs, since that method only fills rows it
    ''' can match by code and never adds any.
    ''' </summary>
    Private Sub frmSMSConfiguration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        ' Users below level 1 can still view and refresh the list, but the edit, on, off and
        ' recharge buttons are disabled. Double-click is blocked separately in its handler.
        If PERMIT_LEVEL < 1 Then
            ucSmsModify.Enabled = False
            ucUserSms.Enabled = False
            ucUnuseSms.Enabled = False
            ucChargeSms.Enabled = False
        End If

        UpdateList_SmsDefault()
        UpdateList_SMS()
    End Sub

    ''' <summary>
    ''' Adds the fixed catalogue of message kinds. Column 0 is the display label, column 1 is the
    ''' SmsDiv code matched against the database, and columns 2 to 4 (text, state, send time) start
    ''' blank. The image index groups rows by icon. Calling this twice would add duplicate rows.
    ''' </summary>
    Private Sub UpdateList_SmsDefault()
        Dim Lvi As ListViewItem

        ' Each row gets exactly four subitems, so indexes 1 to 4 exist when UpdateList_SMS and the
        ' button handlers read them.
        Lvi = lvSmsList.Items.Add("출입(등원)", 0)
        With Lvi
            .SubItems.Add("등원")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("출입(지각)", 0)
        With Lvi
            .SubItems.Add("지각")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("출입(귀가)", 0)
        With Lvi
            .SubItems.Add("귀가")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("출입(조퇴)", 0)
        With Lvi
            .SubItems.Add("조퇴")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("출입(결석)", 0)
        With Lvi
            .SubItems.Add("결석")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("수강생 등록", 1)
        With Lvi
            .SubItems.Add("신규등록")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("수강생 퇴원", 1)
        With Lvi
            .SubItems.Add("퇴원")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("퇴원후 안부", 1)
        With Lvi
            .SubItems.Add("안부")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("수강료 납부", 3)
        With Lvi
            .SubItems.Add("수납")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("수강 등록", 3)
        With Lvi
            .SubItems.Add("수강등록")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("수강 종료", 3)
        With Lvi
            .SubItems.Add("수강종료")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("보강 알림", 3)
        With Lvi
            .SubItems.Add("보강")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("과제 알림", 3)
        With Lvi
            .SubItems.Add("과제")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("교재 알림", 3)
        With Lvi
            .SubItems.Add("교재")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("기념일 알림", 2)
        With Lvi
            .SubItems.Add("기념일")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("휴무일 알림", 2)
        With Lvi
            .SubItems.Add("휴무일")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        ' The cash receipt row appears only when DACOM_ID is non-empty. Database rows with that
        ' code are otherwise ignored, because no list item matches them.
        If DACOM_ID.Length > 0 Then
            Lvi = lvSmsList.Items.Add("현금영수증", 2)
            With Lvi
                .SubItems.Add("현금영수증")
                .SubItems.Add("")
                .SubItems.Add("")
                .SubItems.Add("")
            End With
        End If

        Lvi = lvSmsList.Items.Add("납부일 알림", 2)
        With Lvi
            .SubItems.Add("납부일")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("납부일(-3) 알림", 2)
        With Lvi
            .SubItems.Add("납부일-3")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("납부일(-5) 알림", 2)
        With Lvi
            .SubItems.Add("납부일-5")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("납부일(+3) 알림", 2)
        With Lvi
            .SubItems.Add("납부일3")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("납부일(+5) 알림", 2)
        With Lvi
            .SubItems.Add("납부일5")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("포인트 적립", 4)
        With Lvi
            .SubItems.Add("에듀포인트 적립")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("시험 성적 입력", 4)
        With Lvi
            .SubItems.Add("시험 성적 입력")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

        Lvi = lvSmsList.Items.Add("운행 알림", 4)
        With Lvi
            .SubItems.Add("운행")
            .SubItems.Add("")
            .SubItems.Add("")
            .SubItems.Add("")
        End With

    End Sub

    ''' <summary>
    ''' Reads every SMS row and, for each one, scans all list items for a matching code in column 1.
    ''' A database row with no matching item changes nothing, and an item with no row keeps its
    ''' previous or blank columns. Both counters increase once per matched item, so duplicated codes
    ''' inflate them.
    ''' </summary>
    Private Sub UpdateList_SMS()
        Dim lvsCount As Integer = 0
        Dim disCount As Integer = 0

        ' BeginUpdate suspends repainting during the nested loop, and the Finally block always
        ' pairs it with EndUpdate, even when an exception occurs.
        lvSmsList.BeginUpdate()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandText = "SELECT SmsDiv, IsUse, SendTime, SendText FROM SMS "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    For Each lvs As ListViewItem In lvSmsList.Items
                        If lvs.SubItems(1).Text = CStr(dr.Item("SmsDiv")) Then
                            With lvs
                                ' Without this, the per-subitem colours and fonts set below would
                                ' be ignored and the row style used instead.
                                .UseItemStyleForSubItems = False
                                ' Line breaks in the stored text are flattened to spaces so the
                                ' message fits on one list line.
                                .SubItems(2).Text = CStr(dr.Item("SendText")).Replace(vbCrLf, " ")
                                ' A true IsUse shows the row greyed with a red "×" and counts it
                                ' as not in use. A false IsUse shows a bold blue "사용" and counts
                                ' it as in use. The on and off buttons rely on this "×" text to
                                ' decide what to write.
                                If dr.Item("IsUse") Then
                                    lvsCount += 1
                                    .SubItems(3).Text = "×"
                                    .SubItems(3).ForeColor = Color.Red
                                    .SubItems(3).Font = New Font("굴림", 9)
                                    .ForeColor = Color.Silver
                                    .SubItems(2).ForeColor = Color.Silver
                                    .SubItems(4).ForeColor = Color.Silver
                                Else
                                    disCount += 1
                                    .SubItems(3).Text = "사용"
                                    .SubItems(3).ForeColor = Color.Blue
                                    .SubItems(3).Font = New Font("굴림", 9, FontStyle.Bold)
                                    .ForeColor = Color.Black
                                    .SubItems(2).ForeColor = Color.Black
                                    .SubItems(4).ForeColor = Color.Black
                                End If

                                ' Maps the stored send-time code to a schedule label. Codes 0 to
                                ' 13 are known; for example, 7 becomes the previous evening at 7
                                ' pm.
                                Select Case CInt(dr.Item("sendTime"))
                                    Case 0
                                        .SubItems(4).Text = "즉시 발송"
                                    Case 1
                                        .SubItems(4).Text = "당일 오전 10시 발송"
                                    Case 2
                                        .SubItems(4).Text = "당일 오전 11시 발송"
                                    Case 3
                                        .SubItems(4).Text = "당일 오후 1시 발송"
                                    Case 4
                                        .SubItems(4).Text = "당일 오후 3시 발송"
                                    Case 5
                                        .SubItems(4).Text = "당일 오후 5시 발송"
                                    Case 6
                                        .SubItems(4).Text = "당일 오후 7시 발송"
                                    Case 7
                                        .SubItems(4).Text = "전일 오후 7시 발송"
                                    Case 8
                                        .SubItems(4).Text = "당일 오후 9시 발송"
                                    Case 9
                                        .SubItems(4).Text = "당일 오후 10시 발송"
                                    Case 10
                                        .SubItems(4).Text = "전일 오전 11시 발송"
                                    Case 11
                                        .SubItems(4).Text = "전일 오후 1시 발송"
                                    Case 12
                                        .SubItems(4).Text = "전일 오후 3시 발송"
                                    Case 13
                                        .SubItems(4).Text = "전일 오후 5시 발송"

                                    ' An unknown code is reported but not fatal. Column 4 keeps
                                    ' whatever text it had before, and the loop continues.
                                    Case Else
                                        COMMONFUNCTION.ErrorReports(Text, "타임 옵션오류", "")

                                End Select
                            End With
                        End If
                    Next
                Loop
            End If
            ' The reader must be closed before the connection is reused. Otherwise, on the
            ' exception path, only the connection close in Finally ends it.
            dr.Close()

            StatusBarPanel1.Text = "SMS 설정 변경후 재시작하여야 변경된 설정이 적용됩니다."
            ' For example, three matched rows with IsUse false and two with IsUse true show "사용중 :
            ' 3항목" and "사용안함 : 2항목".
            StatusBarPanel2.Text = "사용중 : " & disCount.ToString & "항목"
            StatusBarPanel3.Text = "사용안함 : " & lvsCount.ToString & "항목"

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            ' This runs on both success and failure, so the list, the connection and the cursor
            ' are restored. The next operation can then reopen the shared connection.
            lvSmsList.EndUpdate()
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Refresh only re-reads the database into the existing rows. The fixed row set is not rebuilt.
    ''' </summary>
    Private Sub ucRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        UpdateList_SMS()
    End Sub

    Private Sub ucSmsModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucSmsModify.Click
        ModifySms()
    End Sub

    ''' <summary>
    ''' Repeats the permission check because the list itself stays enabled for low-level users.
    ''' </summary>
    Private Sub lvSmsList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSmsList.DoubleClick
        If PERMIT_LEVEL < 1 Then Exit Sub
        ModifySms()
    End Sub

    ''' <summary>
    ''' Opens the editor for the first selected row's code and reloads the list only when the dialog
    ''' returns OK. Cancel leaves the display untouched.
    ''' </summary>
    Private Sub ModifySms()
        If lvSmsList.SelectedItems.Count = 0 Then Exit Sub

        Try
            Dim frmNewAutoSmsMessageEditDlg As New frmNewAutoSmsMessageEdit
            frmNewAutoSmsMessageEditDlg.SmsDiv = lvSmsList.SelectedItems(0).SubItems(1).Text
            If frmNewAutoSmsMessageEditDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UpdateList_SMS()
            End If


        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a message on. It acts only when the selected row shows "×", so it writes IsUse=0 only
    ''' for rows currently off.
    ''' </summary>
    Private Sub ucUserSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucUserSms.Click
        If lvSmsList.SelectedItems.Count = 0 Then Exit Sub

        If lvSmsList.SelectedItems(0).SubItems(3).Text = "×" Then
            Try
                Me.Cursor = Cursors.WaitCursor
                strConn.Open()

                ' Parameters are cleared first because the shared command may still hold @SmsDiv
                ' from an earlier call, and adding it again would duplicate the name.
                cmdSQL.CommandText = "UPDATE SMS Set IsUse=0 WHERE SmsDiv=@SmsDiv "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@SmsDiv", SqlDbType.VarChar).Value = lvSmsList.SelectedItems(0).SubItems(1).Text
                End With
                cmdSQL.ExecuteNonQuery()
            Catch ex As Exception
                COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try
            ' The reload runs after Finally has closed the connection, so UpdateList_SMS can open
            ' it again. It also runs after a failed update, showing the unchanged state.
            UpdateList_SMS()
        End If
    End Sub

    ''' <summary>
    ''' Turns a message off. A row already showing "×" is skipped, and any other state, including a
    ''' blank one, gets IsUse=1.
    ''' </summary>
    Private Sub ucUnuseSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucUnuseSms.Click
        If lvSmsList.SelectedItems.Count = 0 Then Exit Sub

        If lvSmsList.SelectedItems(0).SubItems(3).Text = "×" Then
            Exit Sub
        Else
            Try
                Me.Cursor = Cursors.WaitCursor
                strConn.Open()

                ' The UPDATE matches by code, so it changes every SMS row with that SmsDiv. If
                ' none exists, it changes nothing and the reload shows no difference.
                cmdSQL.CommandText = "UPDATE SMS Set IsUse=1 WHERE SmsDiv=@SmsDiv "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@SmsDiv", SqlDbType.VarChar).Value = lvSmsList.SelectedItems(0).SubItems(1).Text
                End With
                cmdSQL.ExecuteNonQuery()
            Catch ex As Exception
                COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try

            UpdateList_SMS()
        End If
    End Sub

    ''' <summary>
    ''' Opens the recharge dialog modally and ignores its result. The list is not reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub ucChargeSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucChargeSms.Click

        Try
            Dim frmSmsRechargeDlg As New frmSmsRecharge
            frmSmsRechargeDlg.ShowDialog()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Closing needs no cleanup, because each operation has already closed the shared connection in
    ''' its own Finally block.
    ''' </summary>
    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
