Imports Velsaza

' Statistics > 학교별 등록 현황: a student registered in the period counts under its school and grade.
Public Class MenuStatistics
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp() : AddStudent("SchoolName='" & Tag & "'", "SchoolGrade='중2'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub StudentCountsUnderItsSchool()
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.School
        Run(frm, "frmStaList_Load")
        Dim row As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvList").Items, 0, Tag))
        Assert.Equal("중2", row.SubItems(1).Text)
        Assert.Equal("1", row.SubItems(2).Text)
    End Sub

    ' 예상 매출 with income in each of the last thirteen months: this month's row is listed, with the Income
    ' entries and the payments of the month added up.
    <Fact>
    Public Sub ExpectedIncomeListsThisMonth()
        For i As Integer = 0 To 12
            Sql("INSERT INTO Income(Incomediv, Incometitle, Incomeprice, memo, regdate) VALUES('수입', '기타', 12340, '" & Tag & "', '" & Now.AddMonths(-i).ToString("yyyy-MM-dd") & "')")
        Next
        Dim total As Integer = CInt(Sql("SELECT (SELECT SUM(Incomeprice) FROM Income WHERE YEAR(regdate)=YEAR(GETDATE()) AND MONTH(regdate)=MONTH(GETDATE())) + " &
                                        "(SELECT ISNULL(SUM(payment), 0) FROM Member_Payment WHERE YEAR(paydate)=YEAR(GETDATE()) AND MONTH(paydate)=MONTH(GETDATE()))"))
        Dim frm As New frmSatPrePrice
        Run(frm, "frmSatPrePrice_Load")
        Dim row As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvMonth").Items, 0, Now.Year & "년 " & Now.Month.ToString.PadLeft(2) & "월"))
        Assert.Equal(total, CInt(row.SubItems(1).Text.Replace(",", "")))
    End Sub

    ' 월별 출석/등록 현황: with classes on Tuesday and Thursday only, the date columns are those days.
    <Fact>
    Public Sub MonthlyAttendanceColumnsAreTheClassDays()
        Sql("INSERT INTO Subject_Timetable(subject, d_weekday, d_timetable) VALUES('수학 기초반', '화요일', 1); " &
            "INSERT INTO Subject_Timetable(subject, d_weekday, d_timetable) VALUES('수학 기초반', '목요일', 1)")
        ' The administrator's subject list holds every subject.
        App.GetType("Velsaza.VARS").GetField("IS_ADMIN_USER").SetValue(Nothing, True)
        Try
            Dim frm As New frmStaMonthlyAttendPay
            Run(frm, "frmStaMonthlyAttendPay_Load")
            Ctl(Of ComboBox)(frm, "cboSubject").Text = "수학 기초반"
            Ctl(Of DateTimePicker)(frm, "dtpAttend").Value = New Date(2026, 3, 2)
            Run(frm, "ucRefresh_Click")
            Dim lv As ListView = Ctl(Of ListView)(frm, "lvMember")
            Assert.Equal("3/3", lv.Columns(4).Text)
            Assert.Equal("3/5", lv.Columns(5).Text)
            Assert.Equal("3/10", lv.Columns(6).Text)
        Finally
            Sql("DELETE FROM Subject_Timetable WHERE subject='수학 기초반'")
        End Try
    End Sub
End Class
