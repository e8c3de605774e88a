''' <summary>
''' Students' arrivals and leavings (Attend) over a period, by time.
''' </summary>
Public Class frmStaTimeAttend

    Private Sub frmStaTimeAttend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        ' Both ends default to today, so the form opens on today's records.
        dtpStart.Value = Today
        dtpEnd.Value = Today
        GetList()
    End Sub

    Private Sub GetList()
        ' The end moves to the next midnight and is compared with <, so the whole end day is
        ' included. The LEFT JOIN keeps records with no matching student, shown with a blank name.
        Dim dt As DataTable = fnMemberTable("SELECT a.Attend, a.Code, ISNULL(m.Name, '') AS Name, a.AttendDiv, ISNULL(a.AttendResult, '') AS AttendResult, " & _
            "ISNULL(m.Mobile1, '') AS Mobile1, ISNULL(m.Mobile2, '') AS Mobile2 FROM Attend a LEFT JOIN Member m ON m.Code=a.Code " & _
            "WHERE a.Attend>=@StartDate AND a.Attend<@EndDate AND ISNULL(m.Name, '') LIKE @Name ORDER BY a.Attend", _
            "@StartDate", dtpStart.Value.Date, "@EndDate", dtpEnd.Value.Date.AddDays(1), "@Name", "%" & txtKeyword.Text.Trim & "%")
        Dim arrive As Integer = 0
        lvList.BeginUpdate()
        lvList.Items.Clear()
        For Each r As DataRow In dt.Rows
            Dim d As Date = CDate(r("Attend"))
            Dim item As New ListViewItem(d.ToShortDateString)
            item.SubItems.Add(d.ToString("HH:mm"))
            item.SubItems.Add(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            ' AttendDiv 0 is shown as an arrival; every other value is shown as a leaving.
            item.SubItems.Add(IIf(CInt(r("AttendDiv")) = 0, "등원", "하원"))
            item.SubItems.Add(r("AttendResult").ToString)
            item.SubItems.Add(r("Mobile1").ToString)
            item.SubItems.Add(r("Mobile2").ToString)
            lvList.Items.Add(item)
            If CInt(r("AttendDiv")) = 0 Then arrive += 1
        Next
        lvList.EndUpdate()
        ' Leavings are all rows minus arrivals, so the two counts always add up to the number of
        ' listed rows.
        lblCount.Text = "  등원 " & arrive & "건, 하원 " & (dt.Rows.Count - arrive) & "건"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
