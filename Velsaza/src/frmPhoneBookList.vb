Imports System.Data.SqlClient

''' <summary>
''' The call log (PhoneBook_List rows, newest first). Double-click opens the call's notes in
''' frmCallingAdd, which refreshes this list through UpdatePhoneList after saving.
''' </summary>
Public Class frmPhoneBookList
    ''' <summary>
    ''' One connection and command serve the form's whole life. UpdatePhoneList opens the
    ''' connection, replaces the command text and closes it again each time.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()

    Private Sub frmPhoneBookList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        UpdatePhoneList()
    End Sub

    Public Sub UpdatePhoneList()
        Dim dr As SqlDataReader = Nothing
        Try
            strConn.Open()
            cmdSQL.CommandText = "SELECT no, p_calldate, p_div, p_phone, p_title, p_receiver, p_memo FROM PhoneBook_List ORDER BY no DESC"
            dr = cmdSQL.ExecuteReader
            lvList.BeginUpdate()
            lvList.Items.Clear()
            While dr.Read
                ' Items.Add returns the new item, which the With block fills; the first column is
                ' the call time to the minute.
                With lvList.Items.Add(Format(dr("p_calldate"), "yyyy-MM-dd HH:mm"))
                    .SubItems.Add(dr("p_div").ToString)
                    .SubItems.Add(dr("p_phone").ToString)
                    .SubItems.Add(dr("p_title").ToString)
                    .SubItems.Add(dr("p_receiver").ToString)
                    .SubItems.Add(dr("p_memo").ToString)
                    ' Tag keeps the raw no value; the double-click handler converts it with CInt.
                    .Tag = dr("no")
                End With
            End While
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' EndUpdate, the reader close and the connection close sit in Finally, so the list
            ' redraws and the shared connection is closed even after an error.
            lvList.EndUpdate()
            If dr IsNot Nothing Then dr.Close()
            strConn.Close()
        End Try
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmCallingAdd(Me)
        frm.idx = CInt(lvList.SelectedItems(0).Tag)
        ' The dialog is modal, and this handler does not reload the list itself after it closes.
        frm.ShowDialog()
    End Sub
End Class
