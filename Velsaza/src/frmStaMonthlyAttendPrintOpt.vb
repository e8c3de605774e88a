' Dialog that lets the user choose which of three phone fields to print, allowing at most two to
' be checked at once. Each checkbox handler recounts the checked boxes after its own change and
' unchecks itself if the count goes over two.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmStaMonthlyAttendPrintOpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only in Load, so any CheckedChanged events raised before the form has loaded skip the
    ''' limit check.
    ''' </summary>
    Dim isFormLoadComplete As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmStaMonthlyAttendPrintOpt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isFormLoadComplete = True
    End Sub

    Private Sub chkTel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTel.CheckedChanged
        If isFormLoadComplete = False Then Return
        ' The count already includes this box: with Tel and Mobile1 checked, checking Mobile2
        ' gives 3, which is over 2, so it is unchecked again. That uncheck re-enters this handler,
        ' but Checked is then False, so it stops.
        If chkTel.Checked AndAlso CheckedItemsCount() > 2 Then
            MsgBox("출력 가능한 항목은 최대 2가지 입니다.", MsgBoxStyle.Exclamation)
            chkTel.Checked = False
        End If
    End Sub

    Private Sub chkMobile1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMobile1.CheckedChanged
        If isFormLoadComplete = False Then Return
        If chkMobile1.Checked AndAlso CheckedItemsCount() > 2 Then
            MsgBox("출력 가능한 항목은 최대 2가지 입니다.", MsgBoxStyle.Exclamation)
            chkMobile1.Checked = False
        End If
    End Sub

    Private Sub chkMobile2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMobile2.CheckedChanged
        If isFormLoadComplete = False Then Return
        If chkMobile2.Checked AndAlso CheckedItemsCount() > 2 Then
            MsgBox("출력 가능한 항목은 최대 2가지 입니다.", MsgBoxStyle.Exclamation)
            chkMobile2.Checked = False
        End If
    End Sub

    Private Function CheckedItemsCount() As Integer
        Dim cnt As Integer = 0
        If chkTel.Checked Then cnt += 1
        If chkMobile1.Checked Then cnt += 1
        If chkMobile2.Checked Then cnt += 1
        Return cnt
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a form shown with ShowDialog, setting DialogResult hides it and returns OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal dialog without a set DialogResult returns Cancel.
        Me.Close()
    End Sub
End Class
