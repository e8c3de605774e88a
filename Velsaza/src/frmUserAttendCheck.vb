' A dialog for manually recording one user's attendance on a chosen day. On load it prefills the
' attend and home time pickers from that user's latest Users_Attend rows of each kind (AttendDiv 0
' for attend, 1 for home). On OK it either inserts one absence row, or deletes that day's rows
' with non-standard results and inserts attend and/or home rows, optionally followed by an SMS.
' The caller sets UserId and UserAttendDate before the form loads. With an empty UserId nothing is
' read or written, and OK simply closes the dialog.
Imports System.Data.SqlClient

Public Class frmUserAttendCheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load and OK share this connection and command, and each opens and closes it in its own Try
    ''' block. Because the command is reused, its parameters are cleared before each new statement
    ''' that needs different ones.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand

    Dim dr As SqlDataReader

    ''' <summary>
    ''' An empty string skips every query in both Load and OK.
    ''' </summary>
    Public UserId As String = ""
    Public UserAttendDate As Date = Now

    Private Sub frmUserAttendCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnAddWorking("[실행] " & Me.Text)

        ' Setting this also fires dtpDate_ValueChanged, which realigns both pickers to this date
        ' before the next lines overwrite them.
        dtpDate.Value = UserAttendDate

        ' The date comes from dtpDate and the time from the current clock. At 09:15, both pickers
        ' show the chosen day at 09:15 until stored values replace them.
        dtpAttend.Value = dtpDate.Value.ToShortDateString & " " & Now.ToShortTimeString
        dtpHome.Value = dtpDate.Value.ToShortDateString & " " & Now.ToShortTimeString

        If UserId.Length > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor

                strConn.Open()

                ' Rows are ordered by No rather than by Attend, so this takes the newest inserted
                ' row. Only its time of day is kept and joined onto UserAttendDate. Because of TOP
                ' 1 the loop runs at most once.
                cmdSQL.CommandText = "SELECT TOP 1 Attend FROM Users_Attend WHERE Id=@UserID AND AttendDiv=0 ORDER BY No DESC "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@UserID", SqlDbType.VarChar).Value = UserId
                End With

                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    While dr.Read()
                        dtpAttend.Value = UserAttendDate.ToShortDateString & " " & CDate(dr(0)).ToShortTimeString
                    End While
                End If
                dr.Close()

                ' The @UserID parameter added above is still in place, so only the text changes.
                cmdSQL.CommandText = "SELECT TOP 1 Attend FROM Users_Attend WHERE Id=@UserID AND AttendDiv=1 ORDER BY No DESC "
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    While dr.Read()
                        dtpHome.Value = UserAttendDate.ToShortDateString & " " & CDate(dr(0)).ToShortTimeString
                    End While
                Else
                    ' With no home row, home defaults to one hour after the attend picker. An
                    ' attend time of 08:30 gives 09:30.
                    dtpHome.Value = dtpAttend.Value.AddHours(1)
                End If
                dr.Close()

            Catch ex As Exception
                Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If

        ' These defaults run even when there is no UserId or the queries fail.
        cboAttendResult.SelectedIndex = 0
        cboHomeResult.SelectedIndex = 0
        cboNoattendResult.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Without PERMIT_ATTEND, nothing is saved and the dialog stays open. A blank absence
        ' result defaults to "결석".
        If PERMIT_ATTEND = False Then
            MsgBox("수동 출입체크에 대한 사용권한이 없습니다.", MsgBoxStyle.Information)
            Exit Sub
        Else
            If cboNoattendResult.Text.Length = 0 Then cboNoattendResult.Text = "결석"
        End If

        If UserId.Length = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Try
                Me.Cursor = Cursors.WaitCursor

                strConn.Open()

                ' The absence path stores dtpDate's full value as an AttendDiv 0 row and leaves
                ' existing rows of that day untouched.
                If chkNoAttend.Checked Then
                    cmdSQL.CommandText = "INSERT INTO Users_Attend(ID, Attend, AttendDiv, AttendResult) VALUES(@UserID, @Attend, 0, @AttendResult) "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@UserID", SqlDbType.VarChar).Value = UserId
                        .Add("@Attend", SqlDbType.DateTime).Value = dtpDate.Value
                        .Add("@AttendResult", SqlDbType.VarChar).Value = cboNoattendResult.Text
                    End With
                    cmdSQL.ExecuteNonQuery()
                Else
                    ' The day window runs from 04:00 on the chosen date to 04:00 on the next date,
                    ' so a 02:00 record belongs to the previous day. Rows whose result is one of
                    ' the four listed strings survive; all others in the window are removed before
                    ' the new inserts.
                    cmdSQL.CommandText = "DELETE FROM Users_Attend WHERE ID=@UserID AND Attend>=@Today AND Attend<@Tomorrow AND AttendResult NOT IN ('출근','지각','퇴근','귀가') "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@UserID", SqlDbType.VarChar).Value = UserId
                        .Add("@Today", SqlDbType.DateTime).Value = dtpDate.Value.ToShortDateString & " 04:00:00"
                        .Add("@Tomorrow", SqlDbType.DateTime).Value = dtpDate.Value.AddDays(1).ToShortDateString & " 04:00:00"
                    End With
                    cmdSQL.ExecuteNonQuery()


                    If chkAttend.Checked Then
                        cmdSQL.CommandText = "INSERT INTO Users_Attend(ID, Attend, AttendDiv, AttendResult) VALUES(@UserID, @Attend, 0, @AttendResult) "
                        With cmdSQL.Parameters
                            .Clear()
                            .Add("@UserID", SqlDbType.VarChar).Value = UserId
                            ' The date comes from dtpDate and the time from dtpAttend, so a picker
                            ' still holding another date cannot move the record off the chosen
                            ' day.
                            .Add("@Attend", SqlDbType.DateTime).Value = CDate(dtpDate.Value.ToShortDateString & " " & dtpAttend.Value.ToShortTimeString)
                            .Add("@AttendResult", SqlDbType.VarChar).Value = cboAttendResult.Text
                        End With
                        cmdSQL.ExecuteNonQuery()
                    End If

                    If chkHome.Checked Then
                        cmdSQL.CommandText = "INSERT INTO Users_Attend(ID, Attend, AttendDiv, AttendResult) VALUES(@UserID, @Home, 1, @AttendResult) "
                        With cmdSQL.Parameters
                            .Clear()
                            .Add("@UserID", SqlDbType.VarChar).Value = UserId
                            .Add("@Home", SqlDbType.DateTime).Value = CDate(dtpDate.Value.ToShortDateString & " " & dtpHome.Value.ToShortTimeString)
                            .Add("@AttendResult", SqlDbType.VarChar).Value = cboHomeResult.Text
                        End With
                        cmdSQL.ExecuteNonQuery()
                    End If

                    ' An SMS is considered only when the box is both checked and enabled; its
                    ' enabled state follows chkAttend. GenerateSMS runs only when the send helper
                    ' returns True.
                    If chkSmsAttend.Checked And chkSmsAttend.Enabled Then
                        If AutoSendSms_User_Attend(UserId, dtpAttend.Value) Then GenerateSMS(1)
                    End If

                    If chkSmsHome.Checked And chkSmsHome.Enabled Then
                        If AutoSendSms_User_Home(UserId, dtpHome.Value) Then GenerateSMS(1)
                    End If
                End If

                ' This is reached only if every statement succeeded. After an exception the error
                ' is reported and the dialog stays open.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Catch ex As Exception
                Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If
    End Sub

    ''' <summary>
    ''' dtpDate is set first, so its change handler runs before the two pickers are set to the same
    ''' moment.
    ''' </summary>
    Private Sub btnNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNow.Click
        dtpDate.Value = Now
        dtpAttend.Value = Now
        dtpHome.Value = Now
    End Sub

    ''' <summary>
    ''' Absence mode disables the whole attend/home panel, leaving only the absence result to edit.
    ''' </summary>
    Private Sub chkNoAttend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoAttend.CheckedChanged
        If chkNoAttend.Checked Then
            cboNoattendResult.Enabled = True
            pnlAttend.Enabled = False
        Else
            cboNoattendResult.Enabled = False
            pnlAttend.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' This keeps the SMS checkbox disabled whenever no attend row will be inserted, which the
    ''' check in OK relies on.
    ''' </summary>
    Private Sub chkAttend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttend.CheckedChanged
        If chkAttend.Checked Then
            dtpAttend.Enabled = True
            cboAttendResult.Enabled = True
            chkSmsAttend.Enabled = True
        Else
            dtpAttend.Enabled = False
            cboAttendResult.Enabled = False
            chkSmsAttend.Enabled = False
        End If
    End Sub

    Private Sub chkHome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHome.CheckedChanged
        If chkHome.Checked Then
            dtpHome.Enabled = True
            cboHomeResult.Enabled = True
            chkSmsHome.Enabled = True
        Else
            dtpHome.Enabled = False
            cboHomeResult.Enabled = False
            chkSmsHome.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The two SMS options exclude each other. Clearing the other box fires its handler, but that
    ''' handler acts only on a checked box, so the handlers do not loop.
    ''' </summary>
    Private Sub chkSmsAttend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmsAttend.CheckedChanged
        If chkSmsAttend.Checked Then chkSmsHome.Checked = False
    End Sub

    Private Sub chkSmsHome_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSmsHome.CheckedChanged
        If chkSmsHome.Checked Then chkSmsAttend.Checked = False
    End Sub

    ''' <summary>
    ''' Changing the date re-enables the three mode checkboxes and moves both time pickers onto the
    ''' new date while keeping their times.
    ''' </summary>
    Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        chkAttend.Enabled = True
        chkHome.Enabled = True
        chkNoAttend.Enabled = True

        dtpAttend.Value = dtpDate.Value.ToShortDateString & " " & dtpAttend.Value.ToShortTimeString
        dtpHome.Value = dtpDate.Value.ToShortDateString & " " & dtpHome.Value.ToShortTimeString
    End Sub

End Class
