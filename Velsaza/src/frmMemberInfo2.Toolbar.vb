' Toolbar actions for a member list. Each handler takes the member code from the first subitem,
' and sometimes the name from the second, of the first selected row in SelectedListView. It then
' opens a dialog or calls a shared routine with that code. After a successful change, most
' handlers call GenerateStatic and then UpdateMemberListAll so the list is rebuilt. Exceptions
' inside Try blocks go to ErrorReports with the form caption. Bill entry can also walk the checked
' rows as a batch, and the SMS, email, Excel and print actions work on the whole list view.
Imports Excel = Microsoft.Office.Interop.Excel
Imports VB = Microsoft.VisualBasic
Partial Public Class frmMemberInfo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list view every handler reads. It must be assigned before any toolbar click, because the
    ''' selection checks use it outside the Try blocks.
    ''' </summary>
    Dim SelectedListView As ListView
    ''' <summary>
    ''' Only the first selected row is used, even when several are selected. Statistics and the list
    ''' are refreshed only after the dialog confirms with OK.
    ''' </summary>
    Private Sub ucMemberEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucMemberEnd.Click
        Dim MemberCode As String = ""
        If SelectedListView.SelectedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MemberCode = SelectedListView.SelectedItems(0).SubItems(0).Text
        Try
            Dim frm As New frmMemberRegisterEnd
            frm.MemberCode = MemberCode
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ShowMsg("수강생 퇴교 처리 되었습니다.", 2)
                GenerateStatic()
                UpdateMemberListAll()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a member after explicit confirmation. The warning text says payment records are
    ''' removed along with the member.
    ''' </summary>
    Private Sub ucMemberRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucMemberRemove.Click
        Dim MemberCode As String = ""
        Dim MemberName As String = ""
        If SelectedListView.SelectedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        MemberCode = SelectedListView.SelectedItems(0).SubItems(0).Text
        MemberName = SelectedListView.SelectedItems(0).SubItems(1).Text

        If MsgBox("수강생 정보를 삭제 하시겠습니까?" & vbCrLf & _
                      "한번 삭제한 수강생 정보를 복구가 불가능합니다." & vbCrLf & vbCrLf & _
                      " ※ 수납 자료도 함께 삭제 됩니다." & vbCrLf & vbCrLf & _
                      "[예]를 선택하면 수강생 정보를 삭제합니다." & vbCrLf & _
                      "[아니오]를 선택하면 삭제를 취소합니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            ' Answering No leaves before MemberRemove is called, so nothing is deleted.
            Exit Sub
        End If
        Try

            ' A False result is reported with the member code in place of a stack trace, and the
            ' list is not refreshed.
            If MemberRemove(MemberCode) Then
                ShowMsg("수강생 정보가 삭제 되었습니다.", 2)
                ' Records the action in the work log as code and name, for example "(A01/name)".
                fnAddWorking("수강생 삭제(" & MemberCode & "/" & MemberName & ")")
                GenerateStatic()
                UpdateMemberListAll()
            Else
                ErrorReports(Me.Text, "삭제오류", MemberCode)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Records attendance for the selected member at the current time. The list is not refreshed
    ''' afterwards.
    ''' </summary>
    Private Sub ucMemberAttend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucMemberAttend.Click
        If SelectedListView.SelectedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            AttendCheckOneMember(SelectedListView.SelectedItems(0).SubItems(0).Text, Now)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucSubjectAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucSubjectAdd.Click
        Dim mID As String = ""
        Dim mName As String = ""
        If SelectedListView.SelectedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mID = SelectedListView.SelectedItems(0).SubItems(0).Text
        mName = SelectedListView.SelectedItems(0).SubItems(1).Text
        Dim frm As New frmMemberSubjectAdd
        frm.MemberCode = mID
        ' The code and name are written straight into the dialog's text boxes as well as the
        ' MemberCode property.
        frm.txtCode.Text = mID
        frm.txtName.Text = mName
        Dim dlgResult As DialogResult : dlgResult = New DialogResult
        dlgResult = frm.ShowDialog
        ' The payment prompt happens only after OK and only under this academy version. The list
        ' is reloaded after any OK.
        If dlgResult = Windows.Forms.DialogResult.OK Then
            'Accept
            If PERMIT_LEVEL > 1 And ACADEMY_VERSION = "elvetia" Then
                Dim frmPayment As New frmPayment
                frmPayment.MemberCode = mID
                If frmPayment.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ShowMsg("정상적으로 납부 처리되었습니다.", 2)
                End If
            End If
            GenerateStatic()
            UpdateMemberListAll()
        End If
    End Sub
    ''' <summary>
    ''' A payment only reloads the list; GenerateStatic is not called here.
    ''' </summary>
    Private Sub ucPaymentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucPaymentAdd.Click
        Dim MemberCode As String = ""
        If SelectedListView.SelectedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        MemberCode = SelectedListView.SelectedItems(0).SubItems(0).Text

        Try

            Dim frm As New frmPayment

            frm.MemberCode = MemberCode
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ShowMsg("정상적으로 납부 처리되었습니다.", 2)
                UpdateMemberListAll()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Either a selected row or a checked row is enough to continue.
    ''' </summary>
    Private Sub ucBillAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucBillAdd.Click
        Dim mID As String = ""
        If SelectedListView.SelectedItems.Count = 0 And SelectedListView.CheckedItems.Count = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A selected row wins over a single checked row. If two or more rows are checked, the
        ' batch branch below runs even when a row is selected, so mID only matters on the
        ' single-member path.
        If SelectedListView.SelectedItems.Count > 0 Then
            mID = SelectedListView.SelectedItems(0).SubItems(0).Text
        ElseIf SelectedListView.CheckedItems.Count = 1 Then
            mID = SelectedListView.CheckedItems(0).SubItems(0).Text
        End If
        Try
            Dim frm As New frmMemberBillAdd2
            ' Starting at OK makes the loop show the dialog for the first checked member.
            Dim dlgR As DialogResult = DialogResult.OK
            If SelectedListView.CheckedItems.Count > 1 Then

                ' One dialog instance is reused for every checked member, so MemberCode and Idx
                ' are reset on each pass. Bill printing is switched off and locked during the
                ' batch.
                For Each Item As ListViewItem In SelectedListView.CheckedItems
                    frm.MemberCode = Item.SubItems(0).Text
                    frm.chkIsPrintBill.Checked = False
                    frm.chkIsPrintBill.Enabled = False
                    frm.Idx = 0
                    ' The dialog is shown only while the previous answer was OK. After Yes, the
                    ' remaining members get the same entry through InitMemberInfo and
                    ' PublicReceipt without showing the dialog. After Cancel, the user is asked
                    ' whether to continue, and the dialog is shown again for the next member.
                    If dlgR = Windows.Forms.DialogResult.OK Then
                        dlgR = frm.ShowDialog
                    End If
                    ' Worked case with three checked rows: the first dialog returns OK, and the
                    ' second returns Yes. The second member is then processed by InitMemberInfo
                    ' and PublicReceipt, and the third is processed the same way without any
                    ' dialog.
                    If dlgR = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        frm.InitMemberInfo()
                        frm.PublicReceipt()
                        Me.Cursor = Cursors.Default
                    End If
                    If dlgR = Windows.Forms.DialogResult.Cancel Then
                        If MsgBox("입력을 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                            Exit For
                        End If
                        ' Resetting to OK makes the next member show the dialog again.
                        dlgR = Windows.Forms.DialogResult.OK
                    End If
                Next
                ' The completion message appears only if the loop ended in the Yes state. The list
                ' is reloaded in every case, and Exit Sub skips the single-member path.
                If dlgR = Windows.Forms.DialogResult.Yes Then
                    ShowMsg("일괄 입력이 완료되었습니다.", 2)
                End If
                UpdateMemberListAll()
                Exit Sub
            End If
            frm.MemberCode = mID
            ' The Yes result that the batch loop relies on is not offered for a single member.
            frm.btnYes.Visible = False
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                UpdateMemberListAll()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucSMS.Click
        ' The whole list view is passed in, together with the form caption.
        SendListSms(SelectedListView, Me.Text)
    End Sub
    Private Sub ucEmailSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucEmailSend.Click
        SendListEmail(SelectedListView)
    End Sub
    Private Sub ucExcelOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucExcelOutput.Click
        Try
            ' The current list view is exported with the form caption passed along.
            Call ChangeExcel2(SelectedListView, Me.Text)


        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub ucPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucPrint.Click
        Dim dlg As DialogResult
        Dim pd As New Printing.PrintDocument


        ' Checks for a printer first, so the PrintPage handler is never attached when printing is
        ' impossible.
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' pd_PrintPage draws each page.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Try
            Dim ppdlg As New PrintPreviewDialog
            pd.DocumentName = "수강생 예정관리"
            pd.DefaultPageSettings.Landscape = True
            ' OriginAtMargins and the top and left margins come from shared print settings. The
            ' page is always landscape.
            pd.OriginAtMargins = PRINT_HORIZON
            pd.DefaultPageSettings.Margins.Top = PRINT_HORIZON_TOP
            pd.DefaultPageSettings.Margins.Left = PRINT_HORIZON_LEFT

            ppdlg.Document = pd
            'Load Icon
            ppdlg.Icon = New Icon(Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Velsaza.icon1.ico"))
            ppdlg.WindowState = FormWindowState.Maximized
            dlg = ppdlg.ShowDialog

            If dlg = Windows.Forms.DialogResult.OK Then
                ' Sends to the printer only when the preview dialog returns OK.
                pd.Print()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            ' Unlike the other handlers, the error is also shown to the user in addition to being
            ' reported.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
