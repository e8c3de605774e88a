''' <summary>
''' A dialog for adding or editing one subject plan entry. On load it fills the book list with
''' titles of books in use, then, when idx is above zero, reads that Subject_Plan row into the
''' controls. The OK button only validates input and sets DialogResult, so the caller reads the
''' control values afterwards. The shared connection and command are opened and closed within each
''' method.
''' </summary>
Public Class frmSubjectPlanAdd

    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    Dim dr As SqlClient.SqlDataReader
    ''' <summary>
    ''' Set by the caller before showing the form; 0 means add mode, a positive value is the plan
    ''' row's no.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmSubjectAdd2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '로그 기록
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Try
            strConn.Open()

            cmdSQL.CommandText = "SELECT b_title FROM Book" & _
                                        " WHERE b_isuse=1" & _
                                        " ORDER BY b_title ASC "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    cboBook.Items.Add(dr("b_title"))
                End While
            End If

            dr.Close()

        Catch ex As Exception
            'Err Report
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            strConn.Close()
        End Try

        ' Defaults are set before ReturnPlanInfo runs, so in edit mode the stored values replace
        ' them.
        cboTermDiv.SelectedIndex = 0
        cboBook.SelectedIndex = 0

        '수정모드일 경우 기존 정보 표시
        If idx > 0 Then Call ReturnPlanInfo()


    End Sub

    Private Sub ReturnPlanInfo()

        Try
            strConn.Open()


            cmdSQL.CommandText = "SELECT p_term, p_termdiv, p_title, p_detail, p_book, p_bookpage, p_homework" & _
                                " FROM Subject_Plan WHERE no=@idx "
            With cmdSQL.Parameters
                ' cmdSQL is shared with the load query, so earlier parameters are cleared first
                ' and @idx is never added twice.
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
            End With

            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                While dr.Read
                    txtTerm.Text = dr("p_term")
                    cboTermDiv.Text = dr("p_termdiv")
                    txtTitle.Text = dr("p_title")
                    ' ToString turns a database null into empty text for detail and homework.
                    txtDetail.Text = dr("p_detail").ToString
                    cboBook.Text = dr("p_book")
                    txtBookPage.Text = dr("p_bookpage")
                    txtHomework.Text = dr("p_homework").ToString
                End While
            End If
            dr.Close()

        Catch ex As Exception
            'Err Report
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtTitle.Text.Length = 0 Then
            MsgBox("수업의 단원명을 입력하세요.", MsgBoxStyle.Exclamation)
            txtTitle.Focus()
            Exit Sub
        Else
            ' An empty term or page becomes "0", so the caller always gets numeric text in both
            ' boxes.
            If txtTerm.Text.Length = 0 Then
                txtTerm.Text = 0
            End If
            If txtBookPage.Text.Length = 0 Then
                txtBookPage.Text = 0
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Lets only digits, backspace (8) and delete (127) into both boxes; marking any other key
    ''' handled drops it.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBookPage.KeyPress, txtTerm.KeyPress
        Select Case e.KeyChar
            Case ChrW(8), ChrW(127)
                'Nothing to do
            Case Else

                If Char.IsNumber(e.KeyChar) Then
                Else
                    e.Handled = True
                End If

        End Select

    End Sub
End Class
