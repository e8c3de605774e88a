''' <summary>
''' One row of the income/expense ledger (Income): IsIncome picks 수입 or 지출 and its account
''' titles (Income_AccountDiv); Idx 0 adds a row, a positive Idx loads and updates that one.
''' </summary>
Public Class frmIncomeAdd

    ''' <summary>
    ''' The caller's choice; when an existing row is loaded, its stored division replaces it.
    ''' </summary>
    Public IsIncome As Boolean = True
    ''' <summary>
    ''' 0 inserts a new row. A positive value is the Income.No to load and update.
    ''' </summary>
    Public Idx As Integer = 0

    Private Sub frmIncomeAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, IsIncome False with Idx 0 gives the title "지출 입력".
        Me.Text = IIf(IsIncome, "수입", "지출") & IIf(Idx > 0, " 수정", " 입력")
        ' Fills the titles for the caller's IsIncome before any row is read.
        COMMONFUNCTION.fnSetComboMoneyInOutDiv(cboTitle, IsIncome, False)
        ' Now is only the default. A loaded row's non-null regdate replaces it.
        dtpRegDate.Value = Now
        If Idx = 0 Then Exit Sub
        Dim dt As DataTable = fnMemberTable("SELECT Incomediv, Incometitle, Incomeprice, expenseprice, ISNULL(memo, '') AS memo, regdate FROM Income WHERE No=@No", "@No", Idx)
        If dt.Rows.Count = 0 Then Exit Sub
        With dt.Rows(0)
            ' The stored division, not the caller's flag, decides the side from here on, and so
            ' which price column is shown and saved.
            IsIncome = .Item("Incomediv").ToString = "수입"
            Me.Text = IIf(IsIncome, "수입", "지출") & " 수정"
            cboTitle.Text = .Item("Incometitle").ToString
            txtPrice.Text = CStr(IIf(IsIncome, .Item("Incomeprice"), .Item("expenseprice")))
            txtMemo.Text = .Item("memo").ToString
            If Not IsDBNull(.Item("regdate")) Then dtpRegDate.Value = CDate(.Item("regdate"))
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Thousands separators are removed first, so "12,000" becomes "12000".
        Dim price As String = txtPrice.Text.Replace(",", "").Trim
        If cboTitle.Text.Trim = "" Then
            MsgBox("항목을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' OrElse makes sure CInt runs only on numeric text. Zero and negative amounts are
        ' rejected.
        If Not IsNumeric(price) OrElse CInt(price) <= 0 Then
            MsgBox("금액을 입력하세요.", MsgBoxStyle.Exclamation)
            txtPrice.Focus()
            Exit Sub
        End If
        ' The amount goes into one column only and the other gets 0. For example, an expense of
        ' 12000 saves Incomeprice 0 and expenseprice 12000.
        Dim pa() As Object = {"@Incomediv", IIf(IsIncome, "수입", "지출"), "@Incometitle", cboTitle.Text.Trim, _
                              "@Incomeprice", IIf(IsIncome, CInt(price), 0), "@expenseprice", IIf(IsIncome, 0, CInt(price)), _
                              "@memo", txtMemo.Text, "@regdate", dtpRegDate.Value, "@No", Idx}
        Dim n As Integer
        If Idx = 0 Then
            n = fnMemberExec("INSERT INTO Income(Incomediv, Incometitle, Incomeprice, expenseprice, memo, regdate) " & _
                             "VALUES(@Incomediv, @Incometitle, @Incomeprice, @expenseprice, @memo, @regdate)", pa)
        Else
            n = fnMemberExec("UPDATE Income SET Incomediv=@Incomediv, Incometitle=@Incometitle, Incomeprice=@Incomeprice, " & _
                             "expenseprice=@expenseprice, memo=@memo, regdate=@regdate WHERE No=@No", pa)
        End If
        ' A negative result from fnMemberExec keeps the dialog open, and nothing is logged.
        If n < 0 Then Exit Sub
        ' Writes a working-log line such as "지출 입력(title, 12000원)", using the comma-free amount.
        COMMONFUNCTION.fnAddWorking(Me.Text & "(" & cboTitle.Text & ", " & price & "원)")
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
