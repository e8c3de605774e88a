' Charts ten months of membership and money statistics ending at the month picked in dtpDate. On
' load a stored procedure records the current month, then UpdateData fills two dsData tables over
' one shared connection and command. UpdateDrowData copies the series chosen in cboDiv into fixed
' arrays and passes them to DrowBarGraph or DrowSumBarGraph to paint pbGraph. The isUpdated flag
' orders the two, so draw events raised before data is loaded paint nothing. Changing the date
' re-queries; changing the series, resizing or refreshing only redraws.
Imports System.Data.SqlClient
Imports System.Drawing

Public Class frmMStaMember
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' Single connection shared by every query of the form; UpdateData opens it and closes it in
    ''' its Finally block, so it is not left open between calls.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' One command reused for both SELECTs in UpdateData; its parameters are set once and serve
    ''' both statements.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim trans As SqlTransaction
    Dim da As New SqlDataAdapter()
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Gate for UpdateDrowData: False while UpdateData runs and True once it has finished, so
    ''' redraws requested before any data is loaded return at once.
    ''' </summary>
    Dim isUpdated As Boolean = False

    Private Sub frmMStaMember_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fnAddWorking("[실행] 월별 통계 좌료 - 인원 현황")
        ' The current month's figures are recorded (MonthlyData) before the chart reads them.
        fnMemberExec("EXEC SP_SET_MONTHLYDATA @Year, @Month", "@Year", Today.Year, "@Month", Today.Month)
        ' Setting the index here raises SelectedIndexChanged, whose redraw returns early because
        ' isUpdated is still False; the first real draw comes from UpdateData on the next line.
        If cboDiv.SelectedIndex < 0 Then cboDiv.SelectedIndex = 0
        Call UpdateData()
    End Sub
    ''' <summary>
    ''' Redraws at the new size from data already loaded; before the first query it returns early.
    ''' </summary>
    Private Sub frmMStaMember_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call UpdateDrowData()
    End Sub

#End Region

    Public Structure xyPoint
        Dim X As Single
        Dim Y As Single
    End Structure
    Public Structure sePoint
        Dim startPoint As Point
        Dim endPoint As Point
    End Structure


#Region "사용자 정의 함수"
    ''' <summary>
    ''' Refills dtMonthlyData and dtIncome for the ten months ending at dtpDate, then redraws.
    ''' Errors are shown in a message box and reported, and the connection is closed either way.
    ''' </summary>
    Private Sub UpdateData()
        isUpdated = False
        Try
            strConn.Open()
            Dim da As New SqlDataAdapter

            ' 월별 데이터
            cmdSQL.CommandText = "SELECT TOP 10 s_year, s_month, s_newmem, s_endmem, s_allmem, s_man, s_woman, " & _
                                 "s_elementary, s_middle, s_high, s_univ, s_etc, s_0th, s_10th, s_20th, s_30th, s_40th, s_50higher, " & _
                                 "a_point, a_sms, a_payment " & _
                                 "FROM MonthlyData " & _
                                 "WHERE s_year>@s_year OR (s_year=@s_year AND s_month>=@s_month) " & _
                                 "ORDER BY s_year ASC, s_month ASC  "
            ' Both SELECTs below share these two parameters, so they are set before the first Fill
            ' and stay unchanged for the second query.
            With cmdSQL.Parameters
                .Clear()
                ' The window starts nine months before the picked month. For example, picking
                ' 2024-05 gives year 2023 and month 8. With a row for every month, TOP 10
                ' ascending then returns 2023-08 through 2024-05.
                .Add("@s_year", SqlDbType.Int).Value = dtpDate.Value.AddMonths(-9).Year
                .Add("@s_month", SqlDbType.Int).Value = dtpDate.Value.AddMonths(-9).Month
            End With
            da.SelectCommand = cmdSQL
            ' Fill adds rows to a table that already has some, so clearing first keeps only the
            ' current window.
            dsData.Tables("dtMonthlyData").Rows.Clear()
            da.Fill(dsData.Tables("dtMonthlyData"))

            ' 수입/지출 데이터
            cmdSQL.CommandText = "SELECT TOP 10 s_year, s_month, SUM(s_income)/1000 AS s_income, SUM(s_expense)/1000 AS s_expense " & _
                                 "FROM ( " & _
                                 "SELECT TOP 10 YEAR(regdate) AS s_year, MONTH(regdate) AS s_month, SUM(incomeprice) AS s_income, SUM(expenseprice) AS s_expense " & _
                                 "FROM income " & _
                                 "WHERE YEAR(regdate)>@s_year OR (YEAR(regdate)=@s_year AND MONTH(regdate)>=@s_month) " & _
                                 "GROUP BY year(regdate), MONTH(regdate) " & _
                                 "ORDER BY s_year, s_month " & _
                                 "UNION " & _
                                 "SELECT TOP 10 YEAR(paydate) AS s_year, MONTH(paydate) AS s_month, SUM(payment) AS s_income, 0 AS s_expense " & _
                                 "FROM member_payment " & _
                                 "WHERE YEAR(paydate)>@s_year OR (YEAR(paydate)=@s_year AND MONTH(paydate)>=@s_month) " & _
                                 "GROUP BY year(paydate), MONTH(paydate) " & _
                                 "ORDER BY s_year, s_month " & _
                                 ") A " & _
                                 "GROUP by s_year, s_month ORDER by s_year, s_month "
            da.SelectCommand = cmdSQL
            dsData.Tables("dtIncome").Rows.Clear()
            da.Fill(dsData.Tables("dtIncome"))

            da.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            ' Runs even when Open or Fill throws; closing a connection that is not open does
            ' nothing.
            strConn.Close()
        End Try

        ' Reached whether or not the queries succeeded, so the chart is drawn from whatever rows
        ' the tables then hold.
        isUpdated = True
        Call UpdateDrowData()
    End Sub
    ''' <summary>
    ''' Fills the arrays for the series chosen in cboDiv and draws them on pbGraph, with nMaxValue
    ''' giving the axis maximum to the drawing routine. Combo indexes without a Case, such as 1, 5
    ''' and 8, draw nothing and leave the status text unchanged.
    ''' </summary>
    Private Sub UpdateDrowData()
        If Not isUpdated Then : Exit Sub : End If

        ' 출력 데이터 변수 
        Dim dtPoint(10, 5) As Integer   ' (데이터 값)
        ' VB upper bounds are inclusive, so dtPoint above holds 11 months by 6 series. TOP 10
        ' fills at most rows 0 to 9, and the age chart uses all six columns 0 to 5.
        Dim dtLabel(10) As String       ' 라벨 정보
        Dim dtSubLabel(5) As String     ' 범례 정보

        Try
            Me.Cursor = Cursors.WaitCursor

            ' 초기화
            Dim iCol As Integer
            Dim nRows As Integer = 0
            Dim nMaxValue As Integer = 0
            Dim nPanels As Integer = 0

            ' Each case copies one row per month into dtPoint and dtLabel, with series in legend
            ' order. A DBNull cell makes the Integer conversion throw, which lands in the Catch
            ' and is reported without a message box.
            Select Case cboDiv.SelectedIndex
                Case 0 ' 수강생 현황
                    StatusBarPanel1.Text = "인원 현황(선택한 달의 최고인원 기준입니다.)"
                    dtSubLabel(0) = "총학생"
                    dtSubLabel(1) = "신입생"
                    dtSubLabel(2) = "퇴원생"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            If nMaxValue < .Item("s_allmem") Then
                                nMaxValue = .Item("s_allmem")
                            End If
                            dtPoint(iCol, 0) = .Item("s_allmem")
                            dtPoint(iCol, 1) = .Item("s_newmem")
                            dtPoint(iCol, 2) = .Item("s_endmem")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    ' After a completed For loop iCol is one past its end, so it equals the row
                    ' count: 10 rows leave iCol at 10, and no rows leave 0.
                    nRows = iCol
                    nPanels = 3
                    ' Repaints the picture box at once, clearing the previous chart before the
                    ' draw routine runs.
                    Call pbGraph.Refresh()
                    Call DrowBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "명")
                Case 2 ' 남여 비율
                    StatusBarPanel1.Text = "남여 비율"
                    dtSubLabel(0) = "남자"
                    dtSubLabel(1) = "여자"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            ' Both parts sit in one stacked bar, so the scale is the largest
                            ' male-plus-female total: 40 men and 35 women give 75.
                            If nMaxValue < .Item("s_man") + .Item("s_woman") Then
                                nMaxValue = .Item("s_man") + .Item("s_woman")
                            End If
                            dtPoint(iCol, 0) = .Item("s_man")
                            dtPoint(iCol, 1) = .Item("s_woman")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 2
                    Call pbGraph.Refresh()
                    Call DrowSumBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "명", True)
                Case 3 ' 연령별 비율
                    StatusBarPanel1.Text = "연령별 비율"
                    dtSubLabel(0) = "10세미만"
                    dtSubLabel(1) = "10~19세"
                    dtSubLabel(2) = "20~29세"
                    dtSubLabel(3) = "30~39세"
                    dtSubLabel(4) = "40~49세"
                    dtSubLabel(5) = "50세이상/미입력"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            ' The age stacks scale to the largest total member count rather than
                            ' the sum of their own parts; the grade chart below does the same.
                            If nMaxValue < .Item("s_allmem") Then
                                nMaxValue = .Item("s_allmem")
                            End If
                            dtPoint(iCol, 0) = .Item("s_0th")
                            dtPoint(iCol, 1) = .Item("s_10th")
                            dtPoint(iCol, 2) = .Item("s_20th")
                            dtPoint(iCol, 3) = .Item("s_30th")
                            dtPoint(iCol, 4) = .Item("s_40th")
                            dtPoint(iCol, 5) = .Item("s_50higher")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 6
                    Call pbGraph.Refresh()
                    Call DrowSumBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "명", False)
                Case 4 ' 학년별 비율
                    StatusBarPanel1.Text = "학년별 비율"
                    dtSubLabel(0) = "초등"
                    dtSubLabel(1) = "중등"
                    dtSubLabel(2) = "고등"
                    dtSubLabel(3) = "대학"
                    dtSubLabel(4) = "기타"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            If nMaxValue < .Item("s_allmem") Then
                                nMaxValue = .Item("s_allmem")
                            End If
                            dtPoint(iCol, 0) = .Item("s_elementary")
                            dtPoint(iCol, 1) = .Item("s_middle")
                            dtPoint(iCol, 2) = .Item("s_high")
                            dtPoint(iCol, 3) = .Item("s_univ")
                            dtPoint(iCol, 4) = .Item("s_etc")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 5
                    Call pbGraph.Refresh()
                    Call DrowSumBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "명", True)
                Case 6 ' 포인트 사용량
                    StatusBarPanel1.Text = "포인트 사용현황"
                    dtSubLabel(0) = "Point 사용량"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            If nMaxValue < .Item("a_point") Then
                                nMaxValue = .Item("a_point")
                            End If
                            dtPoint(iCol, 0) = .Item("a_point")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 1
                    Call pbGraph.Refresh()
                    Call DrowBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "포인트")
                Case 7 ' SMS사용량
                    StatusBarPanel1.Text = "SMS 사용현황"
                    dtSubLabel(0) = "SMS 사용량"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            If nMaxValue < .Item("a_sms") Then
                                nMaxValue = .Item("a_sms")
                            End If
                            dtPoint(iCol, 0) = .Item("a_sms")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 1
                    Call pbGraph.Refresh()
                    Call DrowBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "건")
                Case 9 ' 납입금
                    StatusBarPanel1.Text = "납입금 현황"
                    dtSubLabel(0) = "납입금"
                    For iCol = 0 To dsData.Tables("dtMonthlyData").Rows.Count - 1
                        With dsData.Tables("dtMonthlyData").Rows(iCol)
                            If nMaxValue < .Item("a_payment") Then
                                nMaxValue = .Item("a_payment")
                            End If
                            dtPoint(iCol, 0) = .Item("a_payment")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 1
                    Call pbGraph.Refresh()
                    Call DrowBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "천원")
                Case 10 ' 수입/지출
                    StatusBarPanel1.Text = "수입/지출 현황"
                    dtSubLabel(0) = "수입"
                    dtSubLabel(1) = "지출"
                    ' Months come from dtIncome here, not dtMonthlyData, so the labels can differ
                    ' from the other charts when a month has no money rows.
                    For iCol = 0 To dsData.Tables("dtIncome").Rows.Count - 1
                        With dsData.Tables("dtIncome").Rows(iCol)
                            ' Income and expense share one axis, so the maximum is taken over both
                            ' series together.
                            If nMaxValue < .Item("s_income") Then
                                nMaxValue = .Item("s_income")
                            End If
                            If nMaxValue < .Item("s_expense") Then
                                nMaxValue = .Item("s_expense")
                            End If
                            dtPoint(iCol, 0) = .Item("s_income")
                            dtPoint(iCol, 1) = .Item("s_expense")
                            dtLabel(iCol) = .Item("s_year") & "년" & .Item("s_month") & "월"
                        End With
                    Next
                    nRows = iCol
                    nPanels = 2
                    Call pbGraph.Refresh()
                    Call DrowBarGraph(nRows, nPanels, dtPoint, dtLabel, dtSubLabel, pbGraph, nMaxValue, "천원")
            End Select
        Catch ex As Exception
            Call ErrorReports(Text, ex.Message, ex.StackTrace)
        Finally
            ' Restores the cursor even when drawing throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "사용자 이벤트"
    ''' <summary>
    ''' Redraws from the loaded tables without re-querying.
    ''' </summary>
    Private Sub ucRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        Call UpdateDrowData()
    End Sub
    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every date change, including those made by the arrow buttons below, re-runs both queries and
    ''' redraws.
    ''' </summary>
    Private Sub dtpAttendDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged
        Call UpdateData()
    End Sub
    Private Sub btnAttendPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendPrev.Click
        ' Assigning the value raises ValueChanged, which re-queries and draws; the call after it
        ' then draws the same data a second time.
        dtpDate.Value = dtpDate.Value.AddMonths(-1)
        Call UpdateDrowData()
    End Sub
    Private Sub btnAttendNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttendNext.Click
        dtpDate.Value = dtpDate.Value.AddMonths(1)
        Call UpdateDrowData()
    End Sub
    ''' <summary>
    ''' Both tables already hold every series, so switching series only redraws.
    ''' </summary>
    Private Sub cboDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDiv.SelectedIndexChanged
        Call UpdateDrowData()
    End Sub
    ''' <summary>
    ''' Redraws when the form is shown again; skipped until data has been loaded.
    ''' </summary>
    Private Sub frmMStaMember_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Call UpdateDrowData()
    End Sub
#End Region

End Class
