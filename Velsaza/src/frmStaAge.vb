Imports System.Data.SqlClient

''' <summary>
''' Students by age (from Member.Birth) and sex, for all students or one status.
''' </summary>
Public Class frmStaAge

    Private Sub frmStaAge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        cboStatus.Items.AddRange(New Object() {"전체", "정상", "미납", "연기", "퇴원"})
        ' Index 0 is 전체, so the form opens counting students of every status.
        cboStatus.SelectedIndex = 0
        GetList()
    End Sub

    Private Sub GetList()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        ' Keyed by age. Each value is {first count, second count}, and SortedDictionary keeps the
        ' rows in ascending age.
        Dim ages As New SortedDictionary(Of Integer, Integer())
        Dim total As Integer = 0
        Try
            Cursor = Cursors.WaitCursor
            conn.Open()
            ' Birth IS NOT NULL keeps CDate from meeting DBNull. 전체 disables the status filter.
            cmd.CommandText = "SELECT Birth, Sex FROM Member WHERE Birth IS NOT NULL AND (@Status='전체' OR Status=@Status)"
            cmd.Parameters.Add("@Status", SqlDbType.VarChar).Value = cboStatus.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                Dim birth As Date = CDate(dr("Birth"))
                ' Counts the birth year as age 1 and uses calendar years only. A student born in
                ' the previous calendar year shows as 2세, whatever the birthday.
                Dim age As Integer = Today.Year - birth.Year + 1
                If Not ages.ContainsKey(age) Then ages.Add(age, New Integer() {0, 0})
                ' Only the exact text 남자 goes to the first column. Every other value, blank
                ' included, goes to the second.
                If dr("Sex").ToString = "남자" Then ages(age)(0) += 1 Else ages(age)(1) += 1
                total += 1
            Loop
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
            Cursor = Cursors.Default
        End Try

        ' Also runs after a read error, showing whatever was counted before the failure.
        lvList.BeginUpdate()
        lvList.Items.Clear()
        For Each kv As KeyValuePair(Of Integer, Integer()) In ages
            Dim item As New ListViewItem(kv.Key & "세")
            item.SubItems.Add(kv.Value(0).ToString)
            item.SubItems.Add(kv.Value(1).ToString)
            item.SubItems.Add((kv.Value(0) + kv.Value(1)).ToString)
            ' Share of all counted students with one decimal; for example, 3 of 40 gives 7.5.
            ' total is zero only when no row was read, and then this loop has nothing to run.
            item.SubItems.Add(Format((kv.Value(0) + kv.Value(1)) * 100 / total, "0.0"))
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
