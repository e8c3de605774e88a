Imports NControlLibrary

''' <summary>
''' 수강생 교재 판매/대여 한 건 (Idx 0: 새로 판매, 그 밖: Member_BookLending.Idx 수정)
''' </summary>
Public Class frmBookLend
    ''' <summary>
    ''' Student code set by the caller; it fills the code and name boxes and is saved with a new
    ''' record.
    ''' </summary>
    Public MemberCode As String = ""
    Public Idx As Integer = 0

    Private Sub frmBookLend_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' The loop leaves the name of the last matching row; with no match the name box stays
        ' empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        ' Only books in use (b_isuse=1) are offered.
        For Each r As DataRow In fnMemberTable("SELECT b_title FROM Book WHERE b_isuse=1 ORDER BY b_title").Rows
            cboBook.Items.Add(r("b_title").ToString)
        Next
        ' Defaults are set before the stored record is read, so an existing record overwrites
        ' them; an empty stored PayDiv keeps the first pay type.
        cboLendDiv.SelectedIndex = 0 : cboPayStatus.SelectedIndex = 0 : cboPayDiv.SelectedIndex = 0
        If Idx > 0 Then
            For Each r As DataRow In fnMemberTable("SELECT * FROM Member_BookLending WHERE Idx=@Idx", "@Idx", Idx).Rows
                cboBook.Text = r("BookTitle").ToString
                cboLendDiv.Text = r("LendDiv").ToString
                ' The stored price is written after cboBook.Text, so it wins over any catalogue
                ' price the book-selection handler may have put in.
                txtBookPrice.Text = NPASS.FormatComma(r("BookPrice"))
                cboPayStatus.Text = r("PayStatus").ToString
                If r("PayDiv").ToString.Length > 0 Then cboPayDiv.Text = r("PayDiv").ToString
                ' IsDate skips NULL dates, so those pickers keep their current values.
                If IsDate(r("RegDate")) Then dtpRegDate.Value = CDate(r("RegDate"))
                If IsDate(r("PayDate")) Then dtpPayDate.Value = CDate(r("PayDate"))
                txtMemo.Text = r("Memo").ToString
            Next
        End If
    End Sub

    Private Sub cboBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBook.SelectedIndexChanged
        ' The price comes from Book by exact title; with no match the price box is left as it is.
        For Each r As DataRow In fnMemberTable("SELECT b_price FROM Book WHERE b_title=@Title", "@Title", cboBook.Text).Rows
            txtBookPrice.Text = NPASS.FormatComma(r("b_price"))
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboBook.Text.Trim.Length = 0 Then MsgBox("교재명을 입력하세요.", MsgBoxStyle.Exclamation) : cboBook.Focus() : Exit Sub
        ' Commas are stripped first because the price is shown with FormatComma, e.g. "12,000" is
        ' checked as "12000".
        If Not IsNumeric(txtBookPrice.Text.Replace(",", "")) Then MsgBox("교재비를 입력하세요.", MsgBoxStyle.Exclamation) : txtBookPrice.Focus() : Exit Sub
        Dim price As Integer = NPASS.FormatInteger(txtBookPrice.Text)
        If Idx = 0 Then
            ' An empty result from MemberBookAdd stops here: the dialog stays open and the stock
            ' is not touched.
            If MEMBERSTATUS.MemberBookAdd(MemberCode, cboBook.Text.Trim, cboLendDiv.Text, price, cboPayStatus.Text, cboPayDiv.Text, "", dtpPayDate.Value, txtMemo.Text, 0, False, 0).Length = 0 Then Exit Sub
            ' 판매한 교재는 재고에서 뺀다.
            If cboLendDiv.Text = "판매" Then fnMemberExec("UPDATE Book SET b_stock=b_stock-1 WHERE b_title=@Title", "@Title", cboBook.Text.Trim)
        Else
            ' Editing rewrites every column of the row; the book's stock is not changed on this
            ' path.
            fnMemberExec("UPDATE Member_BookLending SET BookTitle=@Title, LendDiv=@LendDiv, BookPrice=@Price, PayStatus=@PayStatus, PayDiv=@PayDiv, " & _
                         "RegDate=@RegDate, PayDate=@PayDate, Memo=@Memo WHERE Idx=@Idx", "@Title", cboBook.Text.Trim, "@LendDiv", cboLendDiv.Text, _
                         "@Price", price, "@PayStatus", cboPayStatus.Text, "@PayDiv", cboPayDiv.Text, "@RegDate", dtpRegDate.Value, _
                         "@PayDate", dtpPayDate.Value, "@Memo", txtMemo.Text, "@Idx", Idx)
        End If
        ' The log line carries the lend type, the student code and the title.
        fnAddWorking("교재 " & cboLendDiv.Text & "(" & MemberCode & "/" & cboBook.Text & ")")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
