Imports System.Data.SqlClient

''' <summary>
''' One academy schedule (Schedule): idx 0 adds, a positive idx loads, updates or removes that row.
''' sch_alert is the minutes before sch_date when the main window's timer gives notice (and texts
''' sch_phone when sch_issms); idopen shows it to every user.
''' </summary>
Public Class frmNewScheduleAdd

    ''' <summary>
    ''' 0 means a new schedule. A positive value is the Schedule.no to load, update or delete.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmNewScheduleAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The category list and the defaults of today and the current time are set on every load,
        ' before any stored row overrides them.
        cboDiv.Items.AddRange(New Object() {"일정", "행사", "회의", "기타"})
        cboDiv.SelectedIndex = 0
        dtpDate.Value = Today
        dtpTime.Value = Now
        ' Removing is offered only for an existing row.
        btnRemove.Visible = idx > 0
        ' A new schedule stops here with the defaults.
        If idx = 0 Then Exit Sub
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "SELECT sch_div, sch_title, sch_date, sch_contents, sch_phone, sch_issms, sch_alert, idopen FROM Schedule WHERE no=@idx"
            cmd.Parameters.Add("@idx", SqlDbType.Int).Value = idx
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                cboDiv.Text = dr("sch_div").ToString
                txtTitle.Text = dr("sch_title").ToString
                If Not IsDBNull(dr("sch_date")) Then
                    ' The stored value goes into both pickers. The date picker supplies the date
                    ' and the time picker the time, and btnOK recombines them.
                    dtpDate.Value = CDate(dr("sch_date"))
                    dtpTime.Value = CDate(dr("sch_date"))
                End If
                txtContents.Text = dr("sch_contents").ToString
                txtPhone.Text = dr("sch_phone").ToString
                chkSms.Checked = CBool(dr("sch_issms"))
                ' Math.Min caps a stored alert at the picker's Maximum, because assigning a value
                ' above Maximum throws. For example, Maximum 60 and a stored 120 show 60.
                nudAlert.Value = Math.Min(CInt(dr("sch_alert")), CInt(nudAlert.Maximum))
                chkOpen.Checked = CBool(dr("idopen"))
            End If
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A blank title keeps focus in the title box and writes nothing.
        If txtTitle.Text.Trim = "" Then
            MsgBox("제목을 입력하세요.", MsgBoxStyle.Exclamation)
            txtTitle.Focus()
            Exit Sub
        End If
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' The INSERT fixes sch_image at 0 and records the logged-in user in id. The UPDATE
            ' leaves both columns as they are.
            If idx = 0 Then
                cmd.CommandText = "INSERT INTO Schedule(sch_div, sch_image, sch_title, sch_date, sch_contents, sch_phone, sch_issms, sch_alert, id, idopen) " & _
                    "VALUES(@sch_div, 0, @sch_title, @sch_date, @sch_contents, @sch_phone, @sch_issms, @sch_alert, @id, @idopen)"
            Else
                cmd.CommandText = "UPDATE Schedule SET sch_div=@sch_div, sch_title=@sch_title, sch_date=@sch_date, sch_contents=@sch_contents, " & _
                    "sch_phone=@sch_phone, sch_issms=@sch_issms, sch_alert=@sch_alert, idopen=@idopen WHERE no=@idx"
            End If
            With cmd.Parameters
                ' One parameter set serves both statements. The INSERT text never uses @idx, and
                ' the UPDATE text never uses @id.
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@sch_div", SqlDbType.VarChar).Value = cboDiv.Text
                .Add("@sch_title", SqlDbType.VarChar).Value = txtTitle.Text.Trim
                ' Takes the date part from dtpDate and adds dtpTime's time of day. For example,
                ' the 5th with 14:30 is saved as the 5th at 14:30.
                .Add("@sch_date", SqlDbType.DateTime).Value = dtpDate.Value.Date.Add(dtpTime.Value.TimeOfDay)
                .Add("@sch_contents", SqlDbType.Text).Value = txtContents.Text
                .Add("@sch_phone", SqlDbType.VarChar).Value = txtPhone.Text.Trim
                .Add("@sch_issms", SqlDbType.Bit).Value = chkSms.Checked
                .Add("@sch_alert", SqlDbType.Int).Value = CInt(nudAlert.Value)
                .Add("@id", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@idopen", SqlDbType.Bit).Value = chkOpen.Checked
            End With
            cmd.ExecuteNonQuery()
            ' OK closes the dialog only after the statement succeeds. On an exception the form
            ' stays open.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Any answer but Yes cancels the removal.
        If MsgBox("이 일정을 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' The row is deleted by no alone.
            cmd.CommandText = "DELETE FROM Schedule WHERE no=@idx"
            cmd.Parameters.Add("@idx", SqlDbType.Int).Value = idx
            cmd.ExecuteNonQuery()
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub
End Class
