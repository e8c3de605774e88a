' Event handlers on the configuration form manage three lists (income/expense items, discount
' programs and saved messages) by opening edit dialogs, deleting rows and swapping display order.
' Each handler first checks that a list row is selected, then either opens a modal dialog or runs
' SQL on the form's shared connection and command. After a change they reload the affected list,
' so the list view is always rebuilt from the database rather than edited in place. Order changes
' all go through fnOrderUpAndDown, which is given the table, key column and order column names
' plus the two row keys.
Imports System.Data.SqlClient
Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form
#Region " 학생부모관리 : 출석등급  "
#End Region


    ''' <summary>
    ''' Moves the selected income/expense item one place down by swapping its order with the row
    ''' below it.
    ''' </summary>
    Private Sub btnInOutOrderDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOutOrderDown.Click
        If lvInOutDiv.SelectedItems.Count = 0 Then MsgBox("순서를 변경할 적요를 선택하여 주세요.", vbExclamation) : Exit Sub
        Dim SwapIdx As Integer = 0

        ' The last row has nowhere to go: with 5 items the indices are 0 to 4, and a selected
        ' index of 4 fails 4 < 4, so nothing happens.
        If lvInOutDiv.SelectedItems(0).Index < lvInOutDiv.Items.Count - 1 Then
            ' The row below stores its key in its Tag as a VARS.clsMyList, whose TextData is read
            ' as the swap partner's key.
            SwapIdx = CType(lvInOutDiv.Items(lvInOutDiv.SelectedItems(0).Index + 1).Tag, VARS.clsMyList).TextData
            ' The grid is reloaded only when the helper returns True.
            If fnOrderUpAndDown("Income_AccountDiv", "Idx", "OrderNumber", (InOutIdx), SwapIdx) Then
                Call UpdateMoneyInOutGrid()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the print detail settings as a modal dialog; any exception is passed to ErrorReports
    ''' instead of escaping the handler.
    ''' </summary>
    Private Sub btnPrintDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintDetail.Click

        Try
            Dim f As New frmPrintDetailConfig()
            f.ShowDialog()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub
#Region " 할인 프로그램 처리 "
    Private Sub btnDiscountAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscountAdd.Click
        Try
            Dim frm As New frmDiscountAdd
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The list is reloaded only when the dialog closes with OK, so a cancelled add
                ' leaves it untouched.
                Call UpdateDiscount()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnDiscountModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscountModify.Click
        DiscountModify()
    End Sub
    Private Sub lvDiscount_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDiscount.DoubleClick
        DiscountModify()
    End Sub
    ''' <summary>
    ''' Shared by the Modify button and the list double-click so both take the same path.
    ''' </summary>
    Private Sub DiscountModify()
        If lvDiscount.SelectedItems.Count = 0 Then MsgBox("수정할 할인 프로그램을 먼저 선택하세요.", vbExclamation) : Exit Sub
        Try
            Dim frm As New frmDiscountAdd
            ' Sub-item 4 holds the program's key. Setting Idx is what separates this path from
            ' btnDiscountAdd, which opens the same dialog without it.
            frm.Idx = lvDiscount.SelectedItems(0).SubItems(4).Text

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call UpdateDiscount()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnDiscountRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiscountRemove.Click
        If lvDiscount.SelectedItems.Count = 0 Then MsgBox("삭제할 할인 프로그램을 먼저 선택하세요.", vbExclamation) : Exit Sub
        ' Answering No exits before the connection is opened.
        If MsgBox("할인 프로그램 정보를 삭제하시겠습니까?", vbQuestion + vbYesNo) = vbNo Then Exit Sub
        Dim bDeleted As Boolean = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' strConn and cmdSQL are shared by the form, so the connection is closed in Finally
            ' even when the delete throws.
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "DELETE FROM DiscountProgram WHERE Idx=@Idx "
            With cmdSQL.Parameters
                ' The shared command may still hold parameters from an earlier statement, so they
                ' are cleared before @Idx is added.
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = CInt(lvDiscount.SelectedItems(0).SubItems(4).Text)
            End With

            cmdSQL.ExecuteNonQuery()
            bDeleted = True

            COMMONFUNCTION.ShowMsg("할인 프로그램이 삭제되었습니다.", 2)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' The work log is written only after a successful delete; the refresh always runs.
        If bDeleted Then Call fnAddWorking("할인 프로그램 삭제")
        Call UpdateDiscount()
    End Sub
#End Region

#Region " 저장메시지 "
    Private Sub btnSavedMessageAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessageAdd.Click
        Dim frm As New frmSavedMessageAdd
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call UpdateSavedMessage()
        End If
    End Sub
    Private Sub lvSavedMessage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSavedMessage.DoubleClick
        SavedMessageModify()
    End Sub
    Private Sub btnSavedMessageModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessageModify.Click
        SavedMessageModify()
    End Sub
    Private Sub SavedMessageModify()

        If lvSavedMessage.SelectedItems.Count = 0 Then MsgBox("수정할 메시지를 선택하세요.", vbExclamation) : Exit Sub
        Dim frm As New frmSavedMessageAdd
        ' The key comes from SelectedIdx rather than from a sub-item of the selected row.
        frm.Idx = SelectedIdx
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call UpdateSavedMessage()
        End If

    End Sub
    ''' <summary>
    ''' No confirmation is asked here, unlike the discount delete.
    ''' </summary>
    Private Sub btnSavedMessageRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessageRemove.Click
        If lvSavedMessage.SelectedItems.Count = 0 Then MsgBox("삭제할 메시지를 선택하세요.", vbExclamation) : Exit Sub

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "DELETE FROM SavedMessage WHERE No=@Idx "
            With cmdSQL.Parameters
                .Clear()
                ' The parameter is added once with a placeholder value. The loop then sets it from
                ' each selected row's Tag, so one DELETE runs for every selected message.
                .Add("@Idx", SqlDbType.Int).Value = 0
            End With
            For Each liSelectedItem As ListViewItem In lvSavedMessage.SelectedItems
                cmdSQL.Parameters("@Idx").Value = liSelectedItem.Tag
                cmdSQL.ExecuteNonQuery()
            Next

            COMMONFUNCTION.ShowMsg("저장 메시지가 삭제되었습니다.", 2)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' Runs even after an error, so the list shows whatever rows are still in the database.
        Call UpdateSavedMessage()
    End Sub
    Private Sub btnSavedMessageOrderUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessageOrderUp.Click
        If lvSavedMessage.SelectedItems.Count = 0 Then MsgBox("순서를 변경할 내용을 선택하여 주세요.", vbExclamation) : Exit Sub
        Dim SwapIdx As Integer = 0

        ' The first row cannot move up: if index 0 is selected, the check fails and the click does
        ' nothing.
        If lvSavedMessage.SelectedItems(0).Index > 0 Then
            ' The row above stores its key in sub-item 2. For example, if the selected index is 3,
            ' the key is read from row 2, and the two rows' OrderNumber values are exchanged.
            SwapIdx = lvSavedMessage.Items(lvSavedMessage.SelectedItems(0).Index - 1).SubItems(2).Text
            If fnOrderUpAndDown("SavedMessage", "No", "OrderNumber", SelectedIdx, SwapIdx) Then
                Call UpdateSavedMessage()
            End If
        End If
    End Sub
    Private Sub btnSavedMessageOrderDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessageOrderDown.Click
        If lvSavedMessage.SelectedItems.Count = 0 Then MsgBox("순서를 변경할 내용을 선택하여 주세요.", vbExclamation) : Exit Sub
        Dim SwapIdx As Integer = 0

        ' This mirrors the Up handler but takes the partner key from the row below, and it stops
        ' at the last index.
        If lvSavedMessage.SelectedItems(0).Index < lvSavedMessage.Items.Count - 1 Then
            SwapIdx = lvSavedMessage.Items(lvSavedMessage.SelectedItems(0).Index + 1).SubItems(2).Text
            If fnOrderUpAndDown("SavedMessage", "No", "OrderNumber", SelectedIdx, SwapIdx) Then
                Call UpdateSavedMessage()
            End If
        End If

    End Sub
#End Region


End Class
