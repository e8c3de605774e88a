' A form for viewing, saving and deleting one member's schedule entry for a single day. The caller
' sets MemberCode and ScheduleDate before showing it. Load moves that date into the picker and
' loads the day's entry. The load, save and delete routines all reuse one connection and one
' command: each opens the connection, clears and rebuilds the parameters, and closes the
' connection in Finally. The colour labels tint the text box, and that tint is saved as an ARGB
' integer.
Imports System.Data.SqlClient
Public Class frmMemberScheduleAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection, command and reader are shared by every database routine, so only one may use
    ''' the connection at a time.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' The caller fills these before showing the form; MemberCode keys every query, insert and
    ''' delete.
    ''' </summary>
    Public MemberCode As String = ""
    Public ScheduleDate As Date = Now

    Private Sub frmMemberScheduleAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        dtpSchedule.Value = ScheduleDate
        UpdateScheduleInfo()
    End Sub

    Private Sub dtpSchedule_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpSchedule.ValueChanged
        UpdateScheduleInfo()
    End Sub

    Private Sub UpdateScheduleInfo()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text

            ' Both sides are converted with style 120 and cut to 10 characters (yyyy-mm-dd), so
            ' any time of day on the chosen date matches and the picker's time part is ignored.
            cmdSQL.CommandText = "SELECT ScheduleContents, BackgroundColor, ImportantGrade FROM Member_Schedule WHERE Code=@Code AND CONVERT(CHAR(10), ScheduleDate, 120)=CONVERT(CHAR(10), @ScheduleDate, 120) "
            With cmdSQL.Parameters
                .Clear()

                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@ScheduleDate", SqlDbType.SmallDateTime).Value = dtpSchedule.Value
            End With

            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                ' If more than one row matches the day, the loop leaves the last row's values on
                ' screen.
                While dr.Read()
                    txtScheduleContents.Text = CType(dr("ScheduleContents"), String)
                    ' BackgroundColor holds the integer written by ToArgb in btnOK_Click, so
                    ' FromArgb restores the same colour.
                    txtScheduleContents.BackColor = Color.FromArgb(CType(dr("BackgroundColor"), Integer))
                    svImportant.Value = CType(dr("ImportantGrade"), Integer)
                End While

                btnRemoveSchedule.Enabled = True
            Else
                ' With no entry, the form falls back to a blank white box and grade 3, and
                ' removing is disabled because there is nothing to delete.
                txtScheduleContents.Text = ""
                txtScheduleContents.BackColor = Color.White
                svImportant.Value = 3

                btnRemoveSchedule.Enabled = False
            End If

            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each colour label only changes the text box background; the choice is kept only when
    ''' btnOK_Click saves BackColor.
    ''' </summary>
    Private Sub lblColorType1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblColorType1.Click
        txtScheduleContents.BackColor = Color.White
    End Sub

    Private Sub lblColorType2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColorType2.Click
        txtScheduleContents.BackColor = Color.FromArgb(255, 192, 192)
    End Sub

    Private Sub lblColorType3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColorType3.Click
        txtScheduleContents.BackColor = Color.FromArgb(255, 224, 192)
    End Sub

    Private Sub lblColorType4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColorType4.Click
        txtScheduleContents.BackColor = Color.FromArgb(255, 255, 192)
    End Sub

    Private Sub lblColorType5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColorType5.Click
        txtScheduleContents.BackColor = Color.FromArgb(192, 255, 192)
    End Sub

    Private Sub lblColorType6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblColorType6.Click
        txtScheduleContents.BackColor = Color.FromArgb(192, 255, 255)
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        dtpSchedule.Value = dtpSchedule.Value.AddDays(-1)
        UpdateScheduleInfo()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        dtpSchedule.Value = dtpSchedule.Value.AddDays(1)
        UpdateScheduleInfo()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only a completely empty box is rejected; text made only of spaces still passes.
        If txtScheduleContents.Text.Length = 0 Then
            MsgBox("내용을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure

            cmdSQL.CommandText = "SP_SET_MEMBER_SCHEDULE"
            With cmdSQL.Parameters
                .Clear()

                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@ScheduleDate", SqlDbType.SmallDateTime).Value = dtpSchedule.Value
                .Add("@ScheduleContents", SqlDbType.VarChar).Value = txtScheduleContents.Text
                ' The colour goes out as its ARGB integer, which is converted to text for the
                ' VarChar parameter; for example, white gives -1.
                .Add("@BackgroundColor", SqlDbType.VarChar).Value = txtScheduleContents.BackColor.ToArgb
                .Add("@ImportantGrade", SqlDbType.TinyInt).Value = svImportant.Value
            End With
            cmdSQL.ExecuteNonQuery()
            ShowMsg("수강생 일정이 저장되었습니다.", 2)
            ' When the form is shown with ShowDialog, this closes it and reports success to the
            ' caller.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            ' The member code is appended to the message so the failing record can be identified.
            ErrorReports(Me.Text, ex.Message & "//" & MemberCode, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnRemoveSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSchedule.Click
        ' Only the No answer aborts; Yes continues to the delete.
        If MsgBox("일정을 정말로 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text

            cmdSQL.CommandText = "DELETE FROM Member_Schedule WHERE Code=@Code AND CONVERT(CHAR(10), ScheduleDate, 120)=CONVERT(CHAR(10), @ScheduleDate, 120)"
            With cmdSQL.Parameters
                .Clear()

                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@ScheduleDate", SqlDbType.SmallDateTime).Value = dtpSchedule.Value
            End With
            cmdSQL.ExecuteNonQuery()
            ShowMsg("수강생 일정이 삭제되었습니다.", 2)

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' This call comes after Finally because the shared connection must be closed before
        ' UpdateScheduleInfo opens it again. It runs even if the delete failed, so the screen
        ' always shows the day's current state.
        UpdateScheduleInfo()
    End Sub
End Class
