Imports System.Data.SqlClient

''' <summary>
''' Picks one of the academy's saved messages (SavedMessage, kept in frmAcaConfiguration);
''' SelectedMessage holds the chosen text after OK.
''' </summary>
Public Class frmSmsSavedMessage

    ''' <summary>
    ''' Stays empty unless OK is accepted with a row selected, so a caller should read it only after
    ''' DialogResult.OK.
    ''' </summary>
    Public SelectedMessage As String = ""

    Private Sub frmSmsSavedMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        ' 전체 is added first so that index 0 means every division; the message query treats it as
        ' no filter.
        cboDiv.Items.Add("전체")
        Try
            conn.Open()
            cmd.CommandText = "SELECT DISTINCT s_div FROM SavedMessage ORDER BY s_div"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                cboDiv.Items.Add(dr("s_div").ToString)
            Loop
            dr.Close()
        Catch ex As Exception
            ' When the read fails, the error is reported and the combo keeps whatever was added,
            ' at least 전체.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        ' Selecting index 0 raises SelectedIndexChanged, which fills the message list. Without it
        ' the list would open empty.
        cboDiv.SelectedIndex = 0
    End Sub

    Private Sub cboDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDiv.SelectedIndexChanged
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Messages come in OrderNumber order, across all divisions when 전체 is chosen.
            cmd.CommandText = "SELECT s_div, s_message FROM SavedMessage WHERE @s_div='전체' OR s_div=@s_div ORDER BY OrderNumber"
            cmd.Parameters.Add("@s_div", SqlDbType.VarChar).Value = cboDiv.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            ' The list is cleared only after the query has run, so a failed query leaves the
            ' previous messages on screen.
            lvList.Items.Clear()
            Do While dr.Read
                Dim item As New ListViewItem(dr("s_div").ToString)
                item.SubItems.Add(dr("s_message").ToString)
                lvList.Items.Add(item)
            Loop
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Also handles double-click on a row, so both paths take the first selected message.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then
            MsgBox("메시지를 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Sub-item 1 holds the message text; column 0 is the division. Setting DialogResult closes
        ' the modal dialog.
        SelectedMessage = lvList.SelectedItems(0).SubItems(1).Text
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
