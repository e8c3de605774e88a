''' <summary>
''' The students' CMS auto-debit accounts (Member_CMS_Info: bank, account, holder, status D000 when
''' in use) and the monthly debit requests made from them (CMSFUNCTION.fnInsertCmsPayment).
''' </summary>
Public Class frmCmsManager

    Private Sub frmCmsManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opening the window is written to the work log.
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        CMSFUNCTION.fnSetComboCmsStatus(cboCmsStatus)
        CMSFUNCTION.UpdateBankList(cboBank)
        ' The default debit date is the one fnCreateJobDate gives for today.
        dtpJobDate.Value = CMSFUNCTION.fnCreateJobDate(Today, True)
        GetList()
    End Sub

    ''' <summary>The status text the CMS conditions use: 미신청 (no account), 정상 (D000) or the bank's code.</summary>
    Friend Shared Function CmsStatusText(ByVal code As Object) As String
        ' IsDBNull is tested first because CStr of a DBNull value throws; e.g. D000 gives 정상, E101
        ' stays E101.
        If IsDBNull(code) OrElse code Is Nothing OrElse CStr(code) = "" Then Return "미신청"
        If CStr(code) = "D000" Then Return "정상"
        Return CStr(code)
    End Function

    Private Sub GetList()
        ' The status filter is applied in code after the query, through fnGetMemberCmsCondition on
        ' each row's status text.
        Dim status As String = CType(cboCmsStatus.SelectedItem, clsMyList).CodeData
        ' BeginUpdate and EndUpdate keep the list from redrawing on each added row.
        lvList.BeginUpdate()
        lvList.Items.Clear()
        ' LEFT JOINs keep students without an account row, whose NULL StatusCode shows as 미신청;
        ' only students in status 정상, 미납 or 연기 are read.
        For Each r As DataRow In fnMemberTable("SELECT m.Code, m.Name, c.StatusCode, ISNULL(b.BankName, '') AS BankName, ISNULL(c.AccountNum, '') AS AccountNum, " & _
            "ISNULL(c.AccountOwner, '') AS AccountOwner, ISNULL(c.CmsUncollect, 0) AS CmsUncollect, ISNULL(c.BankCode, '') AS BankCode " & _
            "FROM Member m LEFT JOIN Member_CMS_Info c ON c.Code=m.Code LEFT JOIN Velsaza..TB_Cms_BankCode b ON b.BankCode=c.BankCode " & _
            "WHERE m.Status IN ('정상', '미납', '연기') ORDER BY m.Name").Rows
            Dim text As String = CmsStatusText(r("StatusCode"))
            If Not CMSFUNCTION.fnGetMemberCmsCondition(text, status) Then Continue For
            Dim item As New ListViewItem(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            item.SubItems.Add(r("BankName").ToString)
            item.SubItems.Add(r("AccountNum").ToString)
            item.SubItems.Add(r("AccountOwner").ToString)
            ' Column 5 holds the status text that btnRequest_Click checks for 정상.
            item.SubItems.Add(text)
            ' A student without an account gets 0 from ISNULL; the comma-formatted value is
            ' stripped again when the account is saved.
            item.SubItems.Add(NControlLibrary.NPASS.FormatComma(CStr(r("CmsUncollect"))))
            ' The bank code rides in Tag so selecting the row can pick the matching bank entry.
            item.Tag = r("BankCode").ToString
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, cboCmsStatus.SelectionChangeCommitted
        GetList()
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        ' The event also fires when the selection is cleared; the edit fields then keep their
        ' values.
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        With lvList.SelectedItems(0)
            lblMember.Text = .SubItems(1).Text & "(" & .Text & ")"
            txtAccount.Text = .SubItems(3).Text
            txtOwner.Text = .SubItems(4).Text
            ' The first entry is chosen before the search, so a blank or unknown bank code leaves
            ' it, and btnSave_Click refuses that entry.
            cboBank.SelectedIndex = 0
            For i As Integer = 0 To cboBank.Items.Count - 1
                If CType(cboBank.Items(i), clsMyList).CodeData = CStr(.Tag) Then cboBank.SelectedIndex = i
            Next
        End With
    End Sub

    ''' <summary>Registers the selected student's account; the account is in use (D000) once saved.</summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If lvList.SelectedItems.Count = 0 Then
            MsgBox("학생을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim bank As clsMyList = CType(cboBank.SelectedItem, clsMyList)
        ' SelectedIndex 0 or -1 both count as no bank chosen.
        If cboBank.SelectedIndex <= 0 OrElse txtAccount.Text.Trim = "" OrElse txtOwner.Text.Trim = "" Then
            MsgBox("은행, 계좌번호, 예금주를 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim code As String = lvList.SelectedItems(0).Text
        ' Delete then insert leaves exactly one account row per student, always with status D000;
        ' the uncollected amount shown in the list is carried into the new row.
        fnMemberExec("DELETE FROM Member_CMS_Info WHERE Code=@Code; " & _
                     "INSERT INTO Member_CMS_Info(Code, BankCode, AccountNum, AccountOwner, StatusCode, CmsUncollect, RegDate) " & _
                     "VALUES(@Code, @BankCode, @AccountNum, @AccountOwner, 'D000', @CmsUncollect, GETDATE())", _
                     "@Code", code, "@BankCode", bank.CodeData, "@AccountNum", txtAccount.Text.Trim, "@AccountOwner", txtOwner.Text.Trim, _
                     "@CmsUncollect", CInt(lvList.SelectedItems(0).SubItems(6).Text.Replace(",", "")))
        COMMONFUNCTION.fnAddWorking("CMS 계좌 등록(" & code & ")")
        ' The list is reloaded so the student shows as 정상.
        GetList()
    End Sub

    Private Sub btnRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequest.Click
        Dim price As String = txtPrice.Text.Replace(",", "").Trim
        ' OrElse stops before CInt when the text is not numeric; the amount must be above zero.
        If lvList.CheckedItems.Count = 0 OrElse Not IsNumeric(price) OrElse CInt(price) <= 0 Then
            MsgBox("출금할 학생과 금액을 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The picked date goes through fnCreateJobDate again, just as the default did.
        Dim jobDate As Date = CMSFUNCTION.fnCreateJobDate(dtpJobDate.Value, True)
        Dim n As Integer = 0
        For Each item As ListViewItem In lvList.CheckedItems
            ' Checked students whose status is not 정상 are skipped without a message, e.g. three
            ' checked with one 미신청 gives at most two requests.
            If item.SubItems(5).Text <> "정상" Then Continue For
            ' A request is counted only when fnInsertCmsPayment returns a value above zero.
            If CInt(CMSFUNCTION.fnInsertCmsPayment(item.Text, jobDate, CInt(price))) > 0 Then n += 1
        Next
        COMMONFUNCTION.fnAddWorking("CMS 출금 신청(" & n & "건, " & jobDate.ToShortDateString & ")")
        COMMONFUNCTION.ShowMsg(n & "건의 출금이 " & jobDate.ToShortDateString & "에 신청되었습니다.", MsgStyle.Success)
        GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
