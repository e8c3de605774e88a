''' <summary>
''' The academy's sent and queued texts (Emma..em_tran rows of this AdminCode) over a period,
''' searchable by number, text or student.
''' </summary>
Public Class frmSmsList

    Private Sub frmSmsList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        ' The default period is the last seven days, up to and including today.
        dtpStart.Value = Today.AddDays(-7)
        dtpEnd.Value = Today
        GetList()
    End Sub

    Private Sub GetList()
        ' The end bound is midnight after dtpEnd's day and is compared with <, so the whole end
        ' day is included. For a range of the 1st to the 7th, that gives tran_date >= the 1st
        ' 00:00 and < the 8th 00:00. One keyword searches number, text and student code. An empty
        ' keyword becomes "%%", and the ISNULL'd code column then matches every row.
        Dim dt As DataTable = fnMemberTable("SELECT tran_date, tran_phone, tran_callback, tran_msg, ISNULL(tran_etc3, '') AS msgdiv, " & _
            "ISNULL(tran_etc4, '') AS code, ISNULL(tran_etc6, '') AS sender, tran_status FROM Emma..em_tran " & _
            "WHERE AdminCode=@AdminCode AND tran_date>=@StartDate AND tran_date<@EndDate " & _
            "AND (tran_phone LIKE @kw OR tran_msg LIKE @kw OR ISNULL(tran_etc4, '') LIKE @kw) ORDER BY tran_date DESC, tran_pr DESC", _
            "@AdminCode", VARS.ACADEMY_CODE, "@StartDate", dtpStart.Value.Date, "@EndDate", dtpEnd.Value.Date.AddDays(1), _
            "@kw", "%" & txtKeyword.Text.Trim & "%")
        ' Repainting is suspended while the list is rebuilt.
        lvList.BeginUpdate()
        lvList.Items.Clear()
        For Each r As DataRow In dt.Rows
            Dim item As New ListViewItem(CDate(r("tran_date")).ToString("yyyy-MM-dd HH:mm"))
            item.SubItems.Add(r("tran_phone").ToString)
            item.SubItems.Add(r("tran_callback").ToString)
            item.SubItems.Add(r("tran_msg").ToString)
            item.SubItems.Add(r("msgdiv").ToString)
            item.SubItems.Add(r("code").ToString)
            item.SubItems.Add(r("sender").ToString)
            ' A tran_status of "1" shows as 대기 (queued); any other value shows as 완료.
            item.SubItems.Add(IIf(r("tran_status").ToString = "1", "대기", "완료"))
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
        lblCount.Text = "  " & dt.Rows.Count & "건"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the rows currently shown, so the export follows the last search.
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
