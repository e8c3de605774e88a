Imports Velsaza

' Statistics > 그래프: opening the chart records this month's figures (MonthlyData) it draws from.
Public Class MenuMonthlyChart
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub ChartCountsTheStudentBySexAndSchoolLevel()
        ' The month as the chart records it without, then with, a girl in middle school (the test's own student).
        Dim month As String = "SELECT CONCAT(s_woman, '|', s_middle) FROM MonthlyData WHERE s_year=" & Today.Year & " AND s_month=" & Today.Month
        Run(New frmMStaMember, "frmMStaMember_Load")
        Dim before() As String = CStr(Sql(month)).Split("|"c)
        AddStudent("Sex='여자'", "Student='중학생'", "SchoolGrade='1'")
        Run(New frmMStaMember, "frmMStaMember_Load")
        Dim after() As String = CStr(Sql(month)).Split("|"c)
        Assert.Equal(CInt(before(0)) + 1, CInt(after(0)))
        Assert.Equal(CInt(before(1)) + 1, CInt(after(1)))
    End Sub
End Class
