' Lists user-defined SMS notification entries and lets the user edit, enable or disable them
' against the SMS_User table. The list rows already exist on the form, and UpdateList_SMS only
' fills in their text, state and send-time columns from the database. Every action that changes
' data ends by calling UpdateList_SMS, so the counts in the status bar stay current. One
' connection and one command are shared by all routines, so each opens the connection and closes
' it in Finally before the next one runs.
Imports System.Data.SqlClient
Public Class frmUserSmsConfig

    ''' <summary>
    ''' Shared by every database routine here. Each routine opens it and closes it itself, so only
    ''' one routine may use it at a time.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString())   'DB연결정보
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Dim SmsDiv As String = ""

    Private Sub frmSMSConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        ' Users below level 1 can only view the list. Editing and switching entries are turned
        ' off, and double-click is blocked separately.
        If PERMIT_LEVEL < 1 Then
            ucSmsModify.Enabled = False
            ucUserSms.Enabled = False
            ucUnuseSms.Enabled = False
        End If

        UpdateList_SMS()
    End Sub

    ''' <summary>
    ''' Reads every SMS_User row and copies its data onto the list item whose column 1 matches
    ''' SmsDiv. It then counts the entries in use and not in use.
    ''' </summary>
    Private Sub UpdateList_SMS()
        Dim intUse As Integer = 0
        Dim intUnuse As Integer = 0

        Dim LI As ListViewItem

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandText = "SELECT SmsDiv, IsUse, SendTime, SendText FROM SMS_User "
            dr = cmdSQL.ExecuteReader
            lvSmsList.BeginUpdate()

            If dr.HasRows = True Then
                ' Each row is compared against every list item. A row whose SmsDiv matches no item
                ' is skipped and is not counted. An empty table leaves both counts at 0.
                Do Until dr.Read = False
                    For Each LI In lvSmsList.Items
                        If LI.SubItems(1).Text = dr("SmsDiv").ToString Then
                            With LI
                                .UseItemStyleForSubItems = False
                                ' Line breaks are turned into spaces so a message with several
                                ' lines fits on one list row.
                                .SubItems(2).Text = dr("SendText").ToString.Replace(vbCrLf, " ")

                                ' In this code a true IsUse marks the entry as not in use. This
                                ' matches the enable button, which writes 0, and the disable
                                ' button, which writes 1.
                                If CBool(dr("IsUse")) Then
                                    intUnuse = intUnuse + 1

                                    .SubItems(3).Text = "×"
                                    .SubItems(3).ForeColor = Color.Red
                                    .SubItems(3).Font = New Font("굴림", 9)
                                    .ForeColor = Color.Silver
                                    .SubItems(2).ForeColor = Color.Silver
                                    .SubItems(4).ForeColor = Color.Silver
                                Else
                                    intUse = intUse + 1

                                    .SubItems(3).Text = "사용"
                                    .SubItems(3).ForeColor = Color.Blue
                                    .SubItems(3).Font = New Font("굴림", 9, FontStyle.Bold)
                                    .ForeColor = Color.Black
                                    .SubItems(2).ForeColor = Color.Black
                                    .SubItems(4).ForeColor = Color.Black
                                End If

                                ' SendTime codes 0 to 6 map to sending at once or at a fixed hour
                                ' that day. Any other value leaves column 4 unchanged.
                                Select Case dr("SendTime")
                                    Case 0 : .SubItems(4).Text = "즉시 발송"
                                    Case 1 : .SubItems(4).Text = "당일 오전 10시 발송"
                                    Case 2 : .SubItems(4).Text = "당일 오전 11시 발송"
                                    Case 3 : .SubItems(4).Text = "당일 오후 1시 발송"
                                    Case 4 : .SubItems(4).Text = "당일 오후 3시 발송"
                                    Case 5 : .SubItems(4).Text = "당일 오후 5시 발송"
                                    Case 6 : .SubItems(4).Text = "당일 오후 7시 발송"
                                End Select
                            End With
                        End If
                    Next
                Loop
            End If

            lvSmsList.EndUpdate()

            dr.Close()

            StatusBarPanel1.Text = "SMS 설정 변경후 재시작하여야 변경된 설정이 적용됩니다."
            StatusBarPanel2.Text = "사용중 : " & intUse.ToString & "항목"
            StatusBarPanel3.Text = "사용안함 : " & intUnuse.ToString & "항목"

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Runs even after an error, so the shared connection is closed before any later
            ' routine opens it again.
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub ucRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        UpdateList_SMS()
    End Sub

    Private Sub ucSmsModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucSmsModify.Click
        ModifySms()
    End Sub

    ''' <summary>
    ''' Opens the editor for the first selected entry, passing its SmsDiv from column 1. The list is
    ''' reloaded only when the editor returns OK.
    ''' </summary>
    Private Sub ModifySms()
        Dim frmMessage As frmNewAutoSmsMessageEdit

        If lvSmsList.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Try
            frmMessage = New frmNewAutoSmsMessageEdit()
            frmMessage.SmsUserDiv = True
            frmMessage.SmsDiv = lvSmsList.SelectedItems(0).SubItems(1).Text

            If frmMessage.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateList_SMS()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucUserSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucUserSms.Click
        If lvSmsList.SelectedItems.Count = 0 Then Exit Sub
        ' Only an entry showing "×" (not in use) can be enabled.
        If Not lvSmsList.SelectedItems(0).SubItems(3).Text = "×" Then Exit Sub

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' Example: with entry "A" selected and shown as "×", this writes IsUse=0. After the
            ' reload, "A" shows as in use and the in-use count rises by one.
            cmdSQL.CommandText = "UPDATE SMS_User Set IsUse=0 WHERE SmsDiv=@SmsDiv "
            With cmdSQL.Parameters
                .Clear()
                .Add("@SmsDiv", SqlDbType.Char).Value = lvSmsList.SelectedItems(0).SubItems(1).Text
            End With
            cmdSQL.ExecuteNonQuery()


        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' This is called after Finally has closed the connection, because UpdateList_SMS opens the
        ' same connection again.
        UpdateList_SMS()

    End Sub

    Private Sub ucUnuseSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucUnuseSms.Click
        If lvSmsList.SelectedItems.Count = 0 Then Exit Sub
        ' Only an entry in use can be disabled.
        If lvSmsList.SelectedItems(0).SubItems(3).Text = "×" Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandText = "UPDATE SMS_User Set IsUse=1 WHERE SmsDiv=@SmsDiv "
            With cmdSQL.Parameters
                .Clear()
                .Add("@SmsDiv", SqlDbType.Char).Value = lvSmsList.SelectedItems(0).SubItems(1).Text
            End With

            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        UpdateList_SMS()

    End Sub

    Private Sub lvSmsList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSmsList.DoubleClick
        ' Double-click does not check the disabled Modify button, so the permission check is
        ' repeated here.
        If PERMIT_LEVEL < 1 Then Exit Sub
        ModifySms()
    End Sub

    Private Sub ucChargeSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucChargeSms.Click
        Try
            Dim frmRecharge As New frmSmsRecharge
            frmRecharge.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
