Imports System.Data.SqlClient
''' <summary>
''' Base of the list windows (staff board, book groups): a toolbar with refresh, print, Excel and
''' close buttons, an option box, a checkable list with a select-all menu, and one connection with
''' its command for the derived form's queries. Print, Excel and close are handled here; refresh and
''' the menu items are the derived form's.
''' </summary>
Public Class frmAnParentMdiChilde
    Friend strConn As New SqlConnection(DBCONN.ConnectionString)
    Friend cmdSQL As SqlCommand = strConn.CreateCommand
    Friend dr As SqlDataReader
    Friend da As New SqlDataAdapter
    '리스트 갱신중 (체크 이벤트 무시)
    Friend isListUpdateing As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmAnParentMdiChilde_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The derived designer has placed the controls by now, so they follow the window from here.
        Line.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        grpOption.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        lvList.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If lvList.Items.Count = 0 Then Exit Sub
        Dim prn As New clsListViewPrint(Me.Text, Now.ToString("yyyy-MM-dd"), Now.ToString("yyyy-MM-dd HH:mm"), False, "", lvList)
        prn.sbPrintDocument()
    End Sub

    Private Sub btnExcelOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcelOutput.Click
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
