Imports System.Data.SqlClient

''' <summary>
''' The error reports this academy sent (Velsaza..ErrorReport, written by COMMONFUNCTION.ErrorReports);
''' the selected report's trace shows below.
''' </summary>
Public Class frmErrorReportList

    ''' <summary>
    ''' The default range runs from one month before today through today.
    ''' </summary>
    Private Sub frmErrorReportList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpStart.Value = Today.AddMonths(-1)
        dtpEnd.Value = Today
        GetList()
    End Sub

    Private Sub GetList()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            Cursor = Cursors.WaitCursor
            conn.Open()
            ' Reads from the Velsaza database rather than the academy's own. Rows are matched by
            ' academy name, not by academy code.
            cmd.CommandText = "SELECT RegDate, Reporter, Sender, Message, Version, Trace FROM Velsaza..ErrorReport " & _
                "WHERE AcaName=@AcaName AND RegDate>=@StartDate AND RegDate<@EndDate ORDER BY RegDate DESC"
            With cmd.Parameters
                .Add("@AcaName", SqlDbType.VarChar).Value = VARS.ACADEMY_NAME
                .Add("@StartDate", SqlDbType.DateTime).Value = dtpStart.Value.Date
                ' The end bound is exclusive and set to the day after the chosen date, so the
                ' whole end day is included. Choosing the same day for start and end gives a
                ' 24-hour window from that midnight.
                .Add("@EndDate", SqlDbType.DateTime).Value = dtpEnd.Value.Date.AddDays(1)
            End With
            Dim dr As SqlDataReader = cmd.ExecuteReader
            lvList.BeginUpdate()
            lvList.Items.Clear()
            ' The old trace is cleared along with the list, since its selection is gone.
            txtTrace.Text = ""
            Do While dr.Read
                Dim item As New ListViewItem(CDate(dr("RegDate")).ToString("yyyy-MM-dd HH:mm:ss"))
                item.SubItems.Add(dr("Reporter").ToString)
                item.SubItems.Add(dr("Sender").ToString)
                item.SubItems.Add(dr("Message").ToString)
                item.SubItems.Add(dr("Version").ToString)
                ' The trace is kept in Tag rather than shown in a column; the selection handler
                ' reads it back.
                item.Tag = dr("Trace").ToString
                lvList.Items.Add(item)
            Loop
            lvList.EndUpdate()
            dr.Close()
        Catch ex As Exception
            ' An error is only reported to the user, and the Finally block still runs.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Runs on success and on failure alike, so the connection is closed and the wait
            ' cursor is restored either way.
            conn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a row loses selection. Exiting here keeps the last
        ' trace on screen.
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        ' SubItems(3) is Message. Column 0 is the date, then Reporter, Sender and Message.
        txtTrace.Text = lvList.SelectedItems(0).SubItems(3).Text & vbCrLf & CStr(lvList.SelectedItems(0).Tag)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
