''' <summary>
''' The close-out's buttons: search and refresh, income/expense entry (frmIncomeAdd), editing and
''' removing ledger rows (only rows of the Income ledger, IDiv "I"; payments are changed on the
''' student's payment screen), Excel, print and preview of the list, print settings.
''' </summary>
Partial Public Class frmTodayTotal

    ''' <summary>
    ''' Search and refresh both reload the ledger list and the per-subject member figures.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click, ucRefresh.Click
        Call UpdateGrid()
        Call UpdateLstMembers()
    End Sub

    Private Sub ucInputIncome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucInputIncome.Click
        Dim frm As New frmIncomeAdd
        ' IsIncome picks the kind of entry; the list reloads only when the dialog returns OK.
        frm.IsIncome = True
        If frm.ShowDialog = DialogResult.OK Then UpdateGrid()
    End Sub

    Private Sub ucInputExpense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucInputExpense.Click
        Dim frm As New frmIncomeAdd
        frm.IsIncome = False
        If frm.ShowDialog = DialogResult.OK Then UpdateGrid()
    End Sub

    ''' <summary>True when a ledger row of the Income table is selected (SubItems 12 = IDiv).</summary>
    Private Function SelectedLedgerRow() As Boolean
        If lvIncome.SelectedItems.Count = 0 Then
            MsgBox("내역을 선택하세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' SubItems(12) is the last column UpdateGrid adds, holding IDiv; any value other than "I"
        ' is refused.
        If lvIncome.SelectedItems(0).SubItems(12).Text <> "I" Then
            MsgBox("수납 내역은 학생의 수납 화면에서 수정하세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function

    Private Sub ucIncomeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucIncomeModify.Click, lvIncome.DoubleClick
        ' Double-click also comes here, and a disabled button does not stop a double-click, so
        ' Enabled is checked first.
        If Not ucIncomeModify.Enabled OrElse Not SelectedLedgerRow() Then Exit Sub
        Dim frm As New frmIncomeAdd
        ' SubItems(11) holds the row's No, the key the edit form is opened with.
        frm.Idx = CInt(lvIncome.SelectedItems(0).SubItems(11).Text)
        If frm.ShowDialog = DialogResult.OK Then UpdateGrid()
    End Sub

    Private Sub ucIncomeRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucIncomeRemove.Click
        If Not SelectedLedgerRow() Then Exit Sub
        If MsgBox("선택한 내역을 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim no As Integer = CInt(lvIncome.SelectedItems(0).SubItems(11).Text)
        ' The log is written only when a row was actually deleted. It names the title (SubItems 2)
        ' and the income amount (SubItems 4), read before UpdateGrid clears the list.
        If fnMemberExec("DELETE FROM Income WHERE No=@No", "@No", no) > 0 Then
            fnAddWorking("입출금 내역 삭제(" & lvIncome.SelectedItems(0).SubItems(2).Text & ", " & lvIncome.SelectedItems(0).SubItems(4).Text & ")")
        End If
        ' The list is reloaded whether or not a row was deleted.
        UpdateGrid()
    End Sub

    Private Sub ucExcelOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        ChangeExcel2(lvIncome, Me.Text)
    End Sub

    Private Function NewPrint() As clsListViewPrint
        ' Preview and print share this builder. Its footer is taken from the total boxes, so it
        ' shows the figures of the last UpdateGrid.
        Return New clsListViewPrint(Me.Text, dtpSDate.Value.ToString("yyyy-MM-dd") & " ~ " & dtpEDate.Value.ToString("yyyy-MM-dd"), _
                                    Now.ToString("yyyy-MM-dd HH:mm"), True, _
                                    "수입 " & txtTotalIncome.Text & "  지출 " & txtTotalExpense.Text & "  합계 " & txtTotalSum.Text, lvIncome)
    End Function

    Private Sub ucPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucPreview.Click
        ' sbPrintDocument is used for the preview button, sbPriceDocumnetDirect for the print
        ' button.
        NewPrint().sbPrintDocument()
    End Sub

    Private Sub ucPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucPrint.Click
        NewPrint().sbPriceDocumnetDirect()
    End Sub

    Private Sub btnPrintSetted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintSetted.Click
        Dim frm As New frmPrintDetailConfig
        frm.ShowDialog()
    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
