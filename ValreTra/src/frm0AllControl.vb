''' <summary>
''' Hosts a set of input controls whose handlers each open a dialog or act on a single control. The
''' zip lookup, file, font and color pickers write their result back to the target control only when
''' the user confirms with OK. The message box is held to a byte limit while its current byte count
''' is shown beside it. A context menu drives check selection on the list view and reports item
''' counts in its top entry.
''' </summary>
Public Class frm0AllControl

    Private Sub btnAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddress.Click
        ' Both the connection and the lookup form are disposed when the block ends, whether or not
        ' the user confirmed; the current first address line is handed to the lookup form.
        Using conZip As New Data.SqlClient.SqlConnection(DBCONN.ConnectionString), frm As New frmZip(conZip, Me.Text, "", txtAddress1.Text)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtZip.Text = frm.fnGetZip
                txtAddress1.Text = frm.fnGetAddress
                txtAddress2.Focus()
            End If
        End Using
    End Sub

    Private Sub btnMap_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMap.Click
        Dim ff As New frmViewMap("서울특별시 예시구 예시동", "123-4번지")
        If ff.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
    End Sub


    Private Sub btnFileSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSearch.Click

        Dim fss As New OpenFileDialog
        ' Two filter entries are offered: BMP, JPG and GIF images first, then all files.
        fss.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
        If fss.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtFile.Text = fss.FileName
        End If

    End Sub

    Private Sub txtMessage_KeyPress(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs) Handles txtMessage.KeyPress

        '길이체크시작
        Try
            Dim nDBLen As Integer = 0
            ' Counts the bytes of the text already in the box under the system default encoding,
            ' so one character can count as more than one byte; the key being typed is not yet
            ' included.
            nDBLen = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            '백스페이스 허용
            If nDBLen >= 160 And AscW(e.KeyChar) <> 8 Then
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
        '길이체크 끝
    End Sub

    Private Sub txtSMS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        Try
            Dim nDBLen As Integer = 0
            nDBLen = System.Text.Encoding.Default.GetByteCount(txtMessage.Text)
            ' Runs on every text change, so pasted or deleted text also updates the displayed
            ' count.
            txtSmsLength.Text = nDBLen.ToString + " / 80 Bytes"
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        ' Seeding the dialog with the current font makes it open on the present setting;
        ' cancelling leaves the box unchanged.
        FontDialog.Font = txtCenter.Font
        If FontDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtCenter.Font = FontDialog.Font
        End If

    End Sub

    Private Sub VistaButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        ColorDialog1.Color = txtCenter.ForeColor
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtCenter.ForeColor = ColorDialog1.Color
        End If

    End Sub

    Private Sub btnMnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectAll.Click
        lv.fnSelectAll()
    End Sub

    Private Sub btnMnuSelectUnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectUnAll.Click
        lv.fnSelectAllCancel()
    End Sub

    Private Sub btnMnuSelectReverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuSelectReverse.Click
        lv.fnSelectInvert()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        If lv.CheckBoxes = True Then
            ' The checked count is added only when the list shows checkboxes; otherwise only the
            ' total is shown.
            MenuItemTop.Text = "전체: " & DF.fnFormatComma(lv.Items.Count) & "건, 선택: " & DF.fnFormatComma(lv.CheckedItems.Count) & "건"
        Else
            MenuItemTop.Text = "전체: " & DF.fnFormatComma(lv.Items.Count) & "건"
        End If

    End Sub

End Class
