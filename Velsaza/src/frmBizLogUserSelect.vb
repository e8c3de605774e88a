Imports System.Data.SqlClient

''' <summary>
''' Chooses the staff a business log entry is ordered to or passed on to (frmBizLogAdd keeps one
''' instance and reads lvUser.CheckedItems; SubItems(0) is the user id).
''' </summary>
Public Class frmBizLogUserSelect

    ''' <summary>
    ''' One connection and command for the form, opened only while Load fills the list.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Private Sub frmBizLogUserSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the same instance is shown again the list is already filled, so returning here
        ' keeps the earlier rows and their check marks.
        If lvUser.Items.Count > 0 Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor : strConn.Open()
            ' Retired staff and the logged-in user are left out, so no one can pick themselves.
            cmdSQL.CommandText = "SELECT id, name, teacherdiv FROM Users WHERE status<>'퇴직' AND id<>@id ORDER BY name "
            ' The command is reused, so old parameters are cleared before @id is added.
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@id", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
            dr = cmdSQL.ExecuteReader()
            While dr.Read()
                Dim lvItem As New ListViewItem(dr("id").ToString)
                lvItem.SubItems.Add(dr("name").ToString)
                lvItem.SubItems.Add(dr("teacherdiv").ToString)
                lvUser.Items.Add(lvItem)
            End While
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close() : Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes the dialog; the caller then reads the checked rows.
        DialogResult = DialogResult.OK
    End Sub
End Class
