Imports NControlLibrary

''' <summary>
''' 청구서 작성: 항목(frmMemberBillDetailAdd)을 모아 Member_Bill과 Member_BillDetail에 저장한다.
''' 여러 수강생에게 같은 청구서를 낼 때 '모두 적용'(Yes)을 누르면 호출한 화면이 나머지 수강생마다
''' InitMemberInfo와 PublicReceipt를 불러 같은 항목으로 저장한다.
''' </summary>
Public Class frmMemberBillAdd2
    Public MemberCode As String = ""
    ''' <summary>
    ''' Set by PublicReceipt to the identity returned for the newly inserted Member_Bill row. It
    ''' stays 0 if the insert returned no row.
    ''' </summary>
    Public Idx As Integer = 0

    Private Sub frmMemberBillAdd2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitMemberInfo()
    End Sub

    Public Sub InitMemberInfo()
        txtCode.Text = MemberCode
        txtName.Text = ""
        ' When no Member row matches, the name stays empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
    End Sub

    ''' <summary>
    ''' Sums the price column (sub-item 2), with FormatInteger reading the comma-formatted text, and
    ''' shows the total with commas again. PublicReceipt saves this text as BillPrice, so it is
    ''' recomputed after every add and remove.
    ''' </summary>
    Private Sub UpdateTotal()
        Dim total As Integer = 0
        For Each itm As ListViewItem In lvBillDetail.Items
            total += NPASS.FormatInteger(itm.SubItems(2).Text)
        Next
        txtTotal.Text = NPASS.FormatComma(total)
    End Sub

    Private Sub btnDetailAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetailAdd.Click
        Dim frm As New frmMemberBillDetailAdd
        ' The detail dialog opens on the bill date's year and month.
        frm.txtPayYear.Text = dtpBillDate.Value.Year
        frm.txtPayMonth.Text = dtpBillDate.Value.Month
        If frm.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        With lvBillDetail.Items.Add(frm.cboOptionDiv.Text)
            .SubItems.Add(frm.txtOptionName.Text.Trim)
            .SubItems.Add(NPASS.FormatComma(NPASS.FormatInteger(frm.txtPrice.Text)))
            ' Only the first option kind (index 0) carries year, month and period. Other kinds
            ' leave sub-items 3 to 6 empty, which PublicReceipt stores as 0 and DBNull.
            Dim isMonthly As Boolean = (frm.cboOptionDiv.SelectedIndex = 0)
            .SubItems.Add(IIf(isMonthly, frm.txtPayYear.Text, ""))
            .SubItems.Add(IIf(isMonthly, frm.txtPayMonth.Text, ""))
            .SubItems.Add(IIf(isMonthly, frm.dtpStartDate.Value.ToShortDateString, ""))
            .SubItems.Add(IIf(isMonthly, frm.dtpEndDate.Value.ToShortDateString, ""))
            ' The memo has no column of its own; it is kept in Tag and saved as @EtcMemo.
            .Tag = frm.txtEtcMemo.Text
        End With
        UpdateTotal()
    End Sub

    Private Sub btnDetailRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetailRemove.Click
        For Each itm As ListViewItem In lvBillDetail.SelectedItems
            itm.Remove()
        Next
        ' The total is recomputed after removal, so BillPrice matches the remaining rows.
        UpdateTotal()
    End Sub

    ''' <summary>
    ''' 지금 수강생(MemberCode)에게 목록의 항목으로 청구서를 저장한다.
    ''' </summary>
    Public Sub PublicReceipt()
        ' Inserts the bill header and reads its identity back in the same batch. If no row comes
        ' back, no detail rows are written.
        Dim dt As DataTable = fnMemberTable("INSERT INTO Member_Bill(Code, BillDate, BillPrice, IsPrint, UserID, RegDate) " & _
                                            "VALUES(@Code, @BillDate, @BillPrice, @IsPrint, @UserID, GETDATE()); SELECT @@IDENTITY AS Idx", _
                                            "@Code", MemberCode, "@BillDate", dtpBillDate.Value.Date, "@BillPrice", NPASS.FormatInteger(txtTotal.Text), _
                                            "@IsPrint", chkIsPrintBill.Checked, "@UserID", VARS.LOGIN_USER_ID)
        If dt.Rows.Count = 0 Then Exit Sub
        ' Each detail row below is linked to the header through this Idx.
        Idx = CInt(dt.Rows(0)("Idx"))
        For Each itm As ListViewItem In lvBillDetail.Items
            ' Empty year or month text gives Val 0. Start and end cells that are not dates are
            ' stored as DBNull.
            fnMemberExec("INSERT INTO Member_BillDetail(BillIdx, OptionDiv, OptionName, Price, PayYear, PayMonth, StartDate, EndDate, EtcMemo) " & _
                         "VALUES(@BillIdx, @OptionDiv, @OptionName, @Price, @PayYear, @PayMonth, @StartDate, @EndDate, @EtcMemo)", _
                         "@BillIdx", Idx, "@OptionDiv", itm.Text, "@OptionName", itm.SubItems(1).Text, "@Price", NPASS.FormatInteger(itm.SubItems(2).Text), _
                         "@PayYear", CInt(Val(itm.SubItems(3).Text)), "@PayMonth", CInt(Val(itm.SubItems(4).Text)), _
                         "@StartDate", If(IsDate(itm.SubItems(5).Text), CObj(CDate(itm.SubItems(5).Text)), DBNull.Value), _
                         "@EndDate", If(IsDate(itm.SubItems(6).Text), CObj(CDate(itm.SubItems(6).Text)), DBNull.Value), "@EtcMemo", CStr(itm.Tag))
        Next
        ' Adds a work-log line with the code and the displayed total.
        fnAddWorking("청구서 작성(" & MemberCode & "/" & txtTotal.Text & "원)")
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, btnYes.Click
        ' An empty item list blocks saving. Setting DialogResult None keeps the dialog open even
        ' if the button has a DialogResult of its own.
        If lvBillDetail.Items.Count = 0 Then MsgBox("청구 항목을 추가하세요.", MsgBoxStyle.Exclamation) : Me.DialogResult = Windows.Forms.DialogResult.None : Exit Sub
        PublicReceipt()
        ' Yes lets the caller repeat InitMemberInfo and PublicReceipt for the remaining students
        ' with the same items; OK ends after this student.
        Me.DialogResult = IIf(sender Is btnYes, Windows.Forms.DialogResult.Yes, Windows.Forms.DialogResult.OK)
    End Sub
End Class
