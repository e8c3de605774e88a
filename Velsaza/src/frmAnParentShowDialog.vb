Imports System.Data.SqlClient
''' <summary>
''' Base of the dialogs (board write, topics, attachments, book group, teacher hand-over): OK and
''' Cancel buttons and one connection with its command. Cancel and Esc close with
''' DialogResult.Cancel; OK only raises Click, so the derived form sets DialogResult itself.
''' </summary>
Public Class frmAnParentShowDialog
    Friend strConn As New SqlConnection(DBCONN.ConnectionString)
    Friend cmdSQL As SqlCommand = strConn.CreateCommand
    Friend dr As SqlDataReader
    Friend da As New SqlDataAdapter
    '리스트 갱신중 (체크 이벤트 무시)
    Friend isListUpdateing As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
