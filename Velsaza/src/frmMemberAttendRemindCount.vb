' Deducts a chosen number of sessions from a member's count-based subjects. On load and whenever
' chkWeek changes, sbUpdateSubject fills the member name and a subject list whose first item
' stands for all subjects. btnOK runs one UPDATE per chosen subject inside a transaction, then
' calls UpdatePayDay and logs the action. btnAllOk only asks for confirmation and returns
' DialogResult.Yes without touching the database. Both database methods share one connection and
' command, opening them and closing them in Finally.
Imports System.Data.SqlClient

Public Class frmMemberAttendRemindCount

    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()

    Dim dr As SqlDataReader
    Dim MemberCode As String = ""
    Dim AttendDate As Date

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' AttendDate's weekday is used to filter subjects only while chkWeek is checked.
    ''' </summary>
    Sub New(ByVal inMemberCode As String, ByVal inAttendDate As Date)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하세요.
        MemberCode = inMemberCode
        AttendDate = inAttendDate
    End Sub

    Private Sub frmMemberAttendRemindCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The deducted count is the combo's SelectedIndex, not its text, so index 1 deducts one
        ' session.
        cboCount.SelectedIndex = 1
        sbUpdateSubject()
    End Sub

    Private Sub sbUpdateSubject()

        Dim strWeekDay As String = ""
        Dim strSubject As String = ""

        Try

            Me.Cursor = Cursors.WaitCursor

            ''항목의 날짜로 요일 정보 가져오기
            Select Case AttendDate.DayOfWeek
                ' DayOfWeek compares as an integer with Sunday as 0; the Korean name must match
                ' the stored d_weekday text exactly.
                Case 1 : strWeekDay = "월요일"
                Case 2 : strWeekDay = "화요일"
                Case 3 : strWeekDay = "수요일"
                Case 4 : strWeekDay = "목요일"
                Case 5 : strWeekDay = "금요일"
                Case 6 : strWeekDay = "토요일"
                Case 0 : strWeekDay = "일요일"
            End Select

            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT Name FROM Member WHERE Code=@Code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With

            ' If several rows match, the last Name read wins; if none match, txtName keeps its
            ' earlier text.
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    txtName.Text = dr("Name")
                End While
            End If
            dr.Close()

            cmdSQL.CommandType = CommandType.Text
            ' The outer joins keep subjects without a timetable, giving an empty d_weekday and a
            ' null TimeDiv; a subject with several timetable rows comes back once per row,
            ' adjacent because of the ORDER BY.
            cmdSQL.CommandText = "SELECT 	A.Subject, ISNULL(C.d_weekday, '') d_weekday, B.TimeDiv " & _
                                "FROM 	Member_Subject D " & _
                                "		INNER JOIN Subject 			A ON D.Subject=A.Subject " & _
                                "		LEFT OUTER JOIN Subject_TimeTable 	C ON A.Subject = C.Subject  " & _
                                "		LEFT OUTER JOIN TimeTable		B ON A.SubjectTime = B.TimeDiv AND C.d_timetable = B.timeorder+1" & _
                                " WHERE 	D.Code=@Code AND D.Status='정상' AND D.Pricediv=1 " & _
                                " ORDER BY A.Subject "

            dr = cmdSQL.ExecuteReader
            cboSubject.Items.Clear()
            ' Index 0 means every subject; btnOK and btnAllOk both treat SelectedIndex 0 that way.
            cboSubject.Items.Add("모든 횟수제 수업 차감")
            If dr.HasRows Then
                While dr.Read
                    ''n주중 한주만 수업인 경우 등 예외 처리
                    If (chkWeek.Checked = False OrElse (strWeekDay = dr("d_weekday") Or dr("TimeDiv") Is DBNull.Value)) AndAlso strSubject <> dr("Subject") Then
                        strSubject = dr("Subject")
                        cboSubject.Items.Add(dr("Subject"))
                    End If
                End While
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' This runs even after an error, when the list may hold only what was added before the
        ' failure.
        If cboSubject.Items.Count > 0 Then
            cboSubject.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim tran As SqlTransaction = Nothing

        Try

            Dim strSubject As String
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            tran = strConn.BeginTransaction()
            cmdSQL.Transaction = tran

            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "UPDATE Member_Subject SET PriceNum=PriceNum-@PriceCount WHERE Code=@Code AND Status='정상' AND PriceDiv=1 AND Subject=@Subject "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                ' Index 2, for example, subtracts 2 from PriceNum.
                .Add("@PriceCount", SqlDbType.Int).Value = cboCount.SelectedIndex
                .Add("@Subject", SqlDbType.VarChar).Value = ""
            End With

            ''모든 수업시간 선택의 경우 학생이 속한 모든 시간을 검색하여 처리(동일 시간이 2개 이상일 경우 중복 차감 안 됨)
            If cboSubject.SelectedIndex = 0 Then
                ' Each listed subject gets exactly one UPDATE, so a subject with two time slots is
                ' still decremented only once.
                For Each strSubject In cboSubject.Items
                    cmdSQL.Parameters("@Subject").Value = strSubject
                    cmdSQL.ExecuteNonQuery()
                Next
            Else
                cmdSQL.Parameters("@Subject").Value = cboSubject.Text
                cmdSQL.ExecuteNonQuery()
            End If

            ' Commit happens before UpdatePayDay and logging, so those run outside the
            ' transaction; after Commit the transaction's Connection is Nothing, and the Catch
            ' guard skips Rollback.
            tran.Commit()

            UpdatePayDay(MemberCode)

            fnAddWorking("횟수 차감 (" & MemberCode & "/" & cboCount.SelectedIndex & "회)")

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Detaching the finished transaction lets sbUpdateSubject reuse cmdSQL later.
            cmdSQL.Transaction = Nothing
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The message differs for all subjects versus one, but either way only DialogResult is set.
    ''' </summary>
    Private Sub btnAllOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOk.Click

        If cboSubject.SelectedIndex = 0 Then
            If MsgBox("일괄 출석 체크 하시겠습니까?" & vbCrLf & _
                      "이 후 수강생은 모든 수업에 대해서 선택한 횟수로 차감됩니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Else
            If MsgBox("일괄 출석 체크 하시겠습니까?" & vbCrLf & "이 후 수강생부터 [" & cboSubject.Text & "]수업이 있을 경우만 차감 적용됩니다." _
                      , MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.Yes

    End Sub

    ''' <summary>
    ''' Rebuilds the list so it reflects the new weekday filter.
    ''' </summary>
    Private Sub chkWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWeek.CheckedChanged

        sbUpdateSubject()

    End Sub
End Class
