' Handles the member form's memo edit/save button and the education-office receipt button, and
' runs stored-procedure selects. The memo button keys its behaviour on its own caption: "수정"
' unlocks the memo box and switches the caption to "저장", and any other caption saves through
' MemoSave. The receipt button checks that a member and a payment row are chosen, then passes the
' member code, the selected rows' keys and a category to the receipt printer.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Velsaza.COMMONCONST
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form


    Private Sub btnMemoModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMemoModify.Click
        If Me.MemberCode.Length = 0 Then
            MsgBox("메모를 수정할 수강생을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            ' The caption doubles as the mode flag, so any change to this button's text elsewhere
            ' changes which branch runs.
            If btnMemoModify.Text = "수정" Then
                Me.txtMemo.BackColor = Drawing.Color.LightYellow
                Me.txtMemo.ReadOnly = False
                btnMemoModify.Text = "저장"
                COMMONFUNCTION.fnAddWorking("[메모수정]" & txtName.Text)
            Else
                Me.MemoSave()
                COMMONFUNCTION.fnAddWorking("[메모저장]" & txtName.Text)
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub


    Private Sub btnEducation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEducation.Click

        If MemberCode.Length = 0 Then
            MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If lvPayment.SelectedItems.Count = 0 Then
            MsgBox("인쇄할 결제 정보를 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only the first selected row is checked here; later selected rows with this category
        ' still reach the loop below.
        If lvPayment.SelectedItems(0).SubItems(0).Text = "교재비" Then
            MsgBox("교재비는 교육청 영수증 출력을 하실 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try

            Dim arrStr As String
            Dim item As ListViewItem
            Dim strData As String = ""
            Dim strCategoris As String = ""

            For Each item In lvPayment.SelectedItems

                arrStr = item.SubItems(0).Text
                If arrStr = "교재비" Then
                    ' Index Columns.Count reads the subitem just past the visible columns; rows
                    ' with this category get a leading "-".
                    strData = strData & "-" & item.SubItems(lvPayment.Columns.Count).Text & ";"
                    strCategoris = item.SubItems(0).Text

                Else
                    strData = strData & item.SubItems(lvPayment.Columns.Count).Text & ";"
                    ' strCategoris keeps only the last selected row's category.
                    strCategoris = item.SubItems(0).Text

                End If
            Next

            ' For example, keys 101 and 102 build "101;102;", which becomes "101;102".
            strData = strData.TrimEnd(";"c)

            PRINT_RECEIPT_EDUCATION.PrintDocumentReceipt_Education(MemberCode, strData, strCategoris)

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    Public Function fnGetExecProcSelect(ByVal strProc As String, ByVal ParamArray pa As SqlParameter()) As DataTable '프로시져 실행

        Dim DataTable As New DataTable
        Dim dbConn As New SqlConnection(Velsaza.DBCONN.ConnectionString())
        Try

            Dim adp As New SqlDataAdapter(strProc, dbConn)
            adp.SelectCommand.CommandType = CommandType.StoredProcedure ' 저장 프로시져 선언
            adp.SelectCommand.Parameters.AddRange(pa) 'SqlParameter pa[] 들이 한번에 들어간다.
            DataTable.Clear()
            adp.Fill(DataTable)

        Catch ex As Exception

            ' Rethrow keeps the original stack trace for the caller, while Finally still closes
            ' the connection.
            Throw

        Finally

            dbConn.Close()

        End Try

        Return DataTable
    End Function


End Class
