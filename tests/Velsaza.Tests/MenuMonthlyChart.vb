Imports Velsaza

' Statistics > 그래프: opening the chart records this month's figures (MonthlyData) it draws from.
Public Class MenuMonthlyChart
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp() : AddStudent("Sex='여자'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub ChartRecordsTheMonthsStudents()
        Dim active As String = "SELECT COUNT(*) FROM Member WHERE Status IN ('정상', '미납', '연기')"
        Dim before As Integer = CInt(Sql(active))
        Dim frm As New frmMStaMember
        Run(frm, "frmMStaMember_Load")
        Dim after As Integer = CInt(Sql(active))
        Dim where As String = " WHERE s_year=" & Today.Year & " AND s_month=" & Today.Month
        Assert.InRange(CInt(Sql("SELECT s_allmem FROM MonthlyData" & where)), Math.Min(before, after), Math.Max(before, after))
        Assert.True(CInt(Sql("SELECT s_woman FROM MonthlyData" & where)) >= 1)
        Assert.Equal(0, Ctl(Of ComboBox)(frm, "cboDiv").SelectedIndex)
    End Sub
End Class
