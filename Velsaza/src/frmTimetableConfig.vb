Imports System.Data.SqlClient

''' <summary>
''' The weekly periods of one subject (Subject_Timetable): weekday, period of its timetable
''' division, class room and teacher; rows are added and removed at once, OK closes.
''' </summary>
Public Class frmTimetableConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SubjectName picks the Subject_Timetable rows; SubjectTime is the timetable division whose
    ''' periods fill cboPeriod.
    ''' </summary>
    Public SubjectName As String = ""
    Public SubjectTime As String = ""

    ''' <summary>
    ''' Load, UpdateList and Execute share one connection and command. Each opens and then closes it
    ''' in Finally, so the calls must not overlap.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Friend WithEvents lvTime As New ListView
    Friend WithEvents cboWeekday As New ComboBox
    Friend WithEvents cboPeriod As New ComboBox
    Friend WithEvents txtClass As New TextBox
    Friend WithEvents txtTeacher As New TextBox
    Friend WithEvents btnAdd As New Button
    Friend WithEvents btnRemove As New Button
    Friend WithEvents btnOK As New Button
    ''' <summary>
    ''' The stored weekday is this short name plus 요일, e.g. 월 becomes 월요일, which is the form
    ''' frmTimeTableAdd looks up.
    ''' </summary>
    Shared ReadOnly WeekNames() As String = {"일", "월", "화", "수", "목", "금", "토"}

    Public Sub New()
        MyBase.New()
        Text = "시간표 설정"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(420, 330)
        lvTime.View = View.Details : lvTime.FullRowSelect = True : lvTime.SetBounds(10, 10, 400, 220)
        lvTime.Columns.Add("요일", 60) : lvTime.Columns.Add("교시", 60) : lvTime.Columns.Add("강의실", 120) : lvTime.Columns.Add("선생님", 120)
        ' Monday (index 1) is preselected.
        cboWeekday.DropDownStyle = ComboBoxStyle.DropDownList : cboWeekday.Items.AddRange(WeekNames) : cboWeekday.SelectedIndex = 1
        cboPeriod.DropDownStyle = ComboBoxStyle.DropDownList
        cboWeekday.SetBounds(10, 240, 60, 21) : cboPeriod.SetBounds(76, 240, 70, 21)
        txtClass.SetBounds(152, 240, 100, 21) : txtTeacher.SetBounds(258, 240, 90, 21)
        btnAdd.Text = "추가" : btnAdd.SetBounds(354, 239, 56, 23)
        btnRemove.Text = "삭제" : btnRemove.SetBounds(10, 295, 75, 25)
        btnOK.Text = "확인" : btnOK.SetBounds(335, 295, 75, 25)
        Controls.AddRange(New Control() {lvTime, cboWeekday, cboPeriod, txtClass, txtTeacher, btnAdd, btnRemove, btnOK})
    End Sub

    Private Sub frmTimetableConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "시간표 설정 - " & SubjectName
        Try
            strConn.Open()
            ' timeorder counts from 0 and is shown plus one, so timeorder 0 appears as 1교시.
            cmdSQL.CommandText = "SELECT timeorder FROM Timetable WHERE timediv=@timediv ORDER BY timeorder "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@timediv", SqlDbType.VarChar).Value = SubjectTime
            Dim dr As SqlDataReader = cmdSQL.ExecuteReader()
            While dr.Read()
                cboPeriod.Items.Add((CInt(dr("timeorder")) + 1) & "교시")
            End While
            dr.Close()
            cmdSQL.CommandText = "SELECT Class, Teacher FROM Subject WHERE Subject=@Subject "
            ' The parameters are not cleared here, so @timediv stays attached; this query simply
            ' does not use it.
            cmdSQL.Parameters.Add("@Subject", SqlDbType.VarChar).Value = SubjectName
            dr = cmdSQL.ExecuteReader()
            ' In this single-line If, both assignments run only when the subject row exists,
            ' seeding the room and teacher used for new periods.
            If dr.Read() Then txtClass.Text = dr("Class").ToString : txtTeacher.Text = dr("Teacher").ToString
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        ' An empty division leaves no period selected, which btnAdd_Click then refuses.
        If cboPeriod.Items.Count > 0 Then cboPeriod.SelectedIndex = 0
        UpdateList()
    End Sub

    Private Sub UpdateList()
        lvTime.Items.Clear()
        Try
            strConn.Open()
            cmdSQL.CommandText = "SELECT no, d_weekday, d_timetable, d_class, d_teacher FROM Subject_Timetable WHERE subject=@Subject ORDER BY no "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@Subject", SqlDbType.VarChar).Value = SubjectName
            Dim dr As SqlDataReader = cmdSQL.ExecuteReader()
            While dr.Read()
                Dim item As ListViewItem = lvTime.Items.Add(dr("d_weekday").ToString)
                ' d_timetable holds the 1-based number written by Execute, shown with 교시.
                item.SubItems.Add(dr("d_timetable") & "교시")
                item.SubItems.Add(dr("d_class").ToString)
                item.SubItems.Add(dr("d_teacher").ToString)
                ' The row number kept in Tag is what btnRemove_Click deletes by.
                item.Tag = dr("no")
            End While
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If cboPeriod.SelectedIndex < 0 Then MsgBox("시간표에 교시가 없습니다. 환경설정의 수업시간에서 먼저 등록하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' The subject name fills both subject and d_subjectdetail, and the colour is fixed. The 0
        ' passed as no is bound but unused by the INSERT.
        Execute("INSERT INTO Subject_Timetable(subject, d_subjectdetail, d_class, d_teacher, d_timetable, d_color, d_weekday) " & _
                "VALUES(@Subject, @Subject, @Class, @Teacher, @Period, 'LightSkyBlue', @Weekday) ", 0)
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvTime.SelectedItems.Count = 0 Then MsgBox("삭제할 시간을 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' Deletes exactly the selected row through its Tag number.
        Execute("DELETE FROM Subject_Timetable WHERE no=@no ", CInt(lvTime.SelectedItems(0).Tag))
    End Sub

    ''' <summary>
    ''' All six parameters are bound on every call, so one routine serves both the INSERT and the
    ''' DELETE. The list is reloaded afterwards even when the statement failed.
    ''' </summary>
    Private Sub Execute(ByVal sql As String, ByVal no As Integer)
        Try
            strConn.Open()
            cmdSQL.CommandText = sql
            With cmdSQL.Parameters
                .Clear()
                .Add("@Subject", SqlDbType.VarChar).Value = SubjectName
                .Add("@Class", SqlDbType.VarChar).Value = txtClass.Text
                .Add("@Teacher", SqlDbType.VarChar).Value = txtTeacher.Text
                ' The combo position plus one is stored, e.g. the first entry is saved as 1.
                .Add("@Period", SqlDbType.Int).Value = cboPeriod.SelectedIndex + 1
                .Add("@Weekday", SqlDbType.VarChar).Value = cboWeekday.Text & "요일"
                .Add("@no", SqlDbType.Int).Value = no
            End With
            cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        UpdateList()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Rows were already written as they were added or removed, so OK only closes the dialog.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
