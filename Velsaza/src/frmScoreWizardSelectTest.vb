Imports System.Data.SqlClient

''' <summary>
''' Picks a test already entered (Member_Example rows of one name and date); ExampleIdx is the
''' first row's no, from which frmScoreWizardDataInput loads the test.
''' </summary>
Public Class frmScoreWizardSelectTest

    ''' <summary>
    ''' The smallest no in the chosen name-and-date group. frmScoreWizardDataInput uses that row
    ''' only to recover the test's name and date.
    ''' </summary>
    Public ExampleIdx As Integer = 0

    Private Sub frmScoreWizardSelectTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            ' Groups ExampleDiv 1 rows by name and date so each test appears once with its row
            ' count, newest first. All rows with a NULL date and the same name form one group.
            cmd.CommandText = "SELECT MIN(no) AS idx, ExampleName, ExampleDate, COUNT(*) AS cnt FROM Member_Example " & _
                "WHERE ExampleDiv=1 GROUP BY ExampleName, ExampleDate ORDER BY ExampleDate DESC"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                Dim item As New ListViewItem(dr("ExampleName").ToString)
                item.SubItems.Add(If(IsDBNull(dr("ExampleDate")), "", CDate(dr("ExampleDate")).ToShortDateString))
                item.SubItems.Add(dr("cnt").ToString)
                ' The group's MIN(no) is kept in Tag for btnNext to read back.
                item.Tag = CInt(dr("idx"))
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
    ''' Double-clicking a row acts the same as pressing Next.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then
            MsgBox("시험을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ExampleIdx = CInt(lvList.SelectedItems(0).Tag)
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
