''' <summary>
''' The CMS debit requests (Member_CMS_Request) by debit date and status; a request not yet sent to
''' the bank can be withdrawn (CMSFUNCTION.fnCmsDeleteRequest).
''' </summary>
Public Class frmCmsRequestList

    Private Sub frmCmsRequestList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        CMSFUNCTION.fnSetComboCmsRequestStatus(cboStatus)
        ' The range starts on the first day of the current month and ends on its last day, e.g.
        ' day 1 to day 30 in a 30-day month.
        dtpStart.Value = New Date(Today.Year, Today.Month, 1)
        dtpEnd.Value = dtpStart.Value.AddMonths(1).AddDays(-1)
        GetList()
    End Sub

    ''' <summary>
    ''' Maps the request status code to its text: empty stays empty, 0000 is 신청중, D000 is 정상, and
    ''' any other code is shown as is.
    ''' </summary>
    Private Shared Function RequestStatusText(ByVal code As String) As String
        Select Case code
            Case "" : Return ""
            Case "0000" : Return "신청중"
            Case "D000" : Return "정상"
            Case Else : Return code
        End Select
    End Function

    Private Sub GetList()
        ' The status filter is applied in code to each row after the date query.
        Dim status As String = CType(cboStatus.SelectedItem, clsMyList).CodeData
        Dim total As Long = 0
        lvList.BeginUpdate()
        lvList.Items.Clear()
        ' The end bound is the day after dtpEnd and is exclusive, so requests at any time on the
        ' last day are included.
        For Each r As DataRow In fnMemberTable("SELECT q.Idx, q.JobDate, q.Code, ISNULL(m.Name, '') AS Name, q.ReqPrice, q.RealPrice, ISNULL(q.StatusCode, '') AS StatusCode, q.SerialNum " & _
            "FROM Member_CMS_Request q LEFT JOIN Member m ON m.Code=q.Code WHERE q.JobDate>=@StartDate AND q.JobDate<@EndDate ORDER BY q.JobDate, q.SerialNum", _
            "@StartDate", dtpStart.Value.Date, "@EndDate", dtpEnd.Value.Date.AddDays(1)).Rows
            Dim text As String = RequestStatusText(r("StatusCode").ToString)
            If Not CMSFUNCTION.fnGetCmsRequestCondition(text, status) Then Continue For
            Dim item As New ListViewItem(CDate(r("JobDate")).ToShortDateString)
            item.SubItems.Add(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            item.SubItems.Add(NControlLibrary.NPASS.FormatComma(CStr(r("ReqPrice"))))
            item.SubItems.Add(NControlLibrary.NPASS.FormatComma(CStr(r("RealPrice"))))
            item.SubItems.Add(text)
            item.SubItems.Add(r("SerialNum").ToString)
            ' The request key sits in Tag for cancelling.
            item.Tag = CInt(r("Idx"))
            lvList.Items.Add(item)
            ' The total covers only the rows that passed the filter, kept in a Long.
            total += CLng(r("ReqPrice"))
        Next
        lvList.EndUpdate()
        lblTotal.Text = "  " & lvList.Items.Count & "건, 요청액 " & NControlLibrary.NPASS.FormatComma(CStr(total)) & "원"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("선택한 출금 신청을 취소하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        ' The student code and the request key are passed; 1 means withdrawn and is logged, 2
        ' means already sent, and any other result shows nothing; the list is reloaded in every
        ' case.
        Select Case CMSFUNCTION.fnCmsDeleteRequest(lvList.SelectedItems(0).SubItems(1).Text, CInt(lvList.SelectedItems(0).Tag))
            Case 1
                COMMONFUNCTION.fnAddWorking("CMS 출금 신청 취소(" & lvList.SelectedItems(0).SubItems(1).Text & ")")
            Case 2
                MsgBox("이미 은행에 보낸 신청은 취소할 수 없습니다.", MsgBoxStyle.Exclamation)
        End Select
        GetList()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
