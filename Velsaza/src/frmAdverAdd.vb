' Adds or edits one row of the AcaAdver advert table. On load the category combo is filled with
' the distinct AdverDiv values already in the table, and when Idx is positive that row is then
' read into the controls. OK checks the title, then inserts a new row when Idx is 0 or updates the
' row with that Idx. All three methods share one connection and one command, and each opens and
' closes the connection itself.
Imports System.Data.SqlClient

Public Class frmAdverAdd
    '연결 및 SQL문
    Private strConn As New SqlConnection(DBCONN.ConnectionString())
    ''' <summary>
    ''' Every query reuses this command, so each method sets CommandText and clears Parameters
    ''' before executing.
    ''' </summary>
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader

    '외부 참조자료들
    Public Idx As Integer = 0

    ''' <summary>
    ''' The category list is filled before UpdateInfoAdver runs, so the combo already holds the
    ''' existing categories when the saved one is written to its Text.
    ''' </summary>
    Private Sub frmAdverAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '작업내용 기록
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            '광고구분
            cmdSQL.CommandText = "SELECT DISTINCT AdverDiv FROM AcaAdver "
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                While dr.Read = True
                    ' The only choices offered are categories already stored in some row; a new
                    ' one can still be typed into the combo's Text.
                    cboAdverDiv.Items.Add(dr(0))
                End While
            End If
            dr.Close()

        Catch ex As Exception
            '실패메시지
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' The connection is closed here even after an error, so UpdateInfoAdver can open it
            ' again.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        '수정이면...
        If Idx > 0 Then Call UpdateInfoAdver()
    End Sub

    Private Sub UpdateInfoAdver()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandText = "SELECT AdverTitle, AdverDiv, AdverTarget, AdverPrice, AdverReport, Memo, RegDate " & _
                                   "FROM AcaAdver WHERE Idx=@Idx "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = Idx
            End With

            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                ' Idx is the row key, so at most one row is expected; if none matches, the
                ' controls keep their defaults.
                While dr.Read = True
                    dtpRegdate.Value = dr("RegDate")
                    cboAdverDiv.Text = dr("AdverDiv")
                    txtTitle.Text = dr("AdverTitle")
                    txtTarget.Text = dr("AdverTarget")
                    boxPrice.MoneyValue = dr("AdverPrice")
                    usvReport.Value = dr("AdverReport")
                    txtMemo.Text = dr("Memo")
                End While
            End If
            dr.Close()

        Catch ex As Exception
            '실패메시지
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The title is the only required field; other empty text boxes are saved as empty strings.
        If txtTitle.Text.Length = 0 Then
            MsgBox("광고 제목을 입력하여 주세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            '시퀀스 구하기
            If Idx = 0 Then
                ' Idx 0 means a new advert, so a row is inserted; any other value updates the row
                ' with that Idx.
                cmdSQL.CommandText = "INSERT INTO AcaAdver(AdverTitle, AdverDiv, AdverTarget, AdverPrice, " & _
                                        "AdverReport, Memo, RegDate) " & _
                                        "VALUES(@AdverTitle, @AdverDiv, @AdverTarget, @AdverPrice, " & _
                                        "@AdverReport, @Memo, @RegDate) "
            Else
                cmdSQL.CommandText = "UPDATE AcaAdver SET AdverTitle=@AdverTitle, AdverDiv=@AdverDiv, " & _
                                       "AdverTarget=@AdverTarget, AdverPrice=@AdverPrice, " & _
                                       "AdverReport=@AdverReport, Memo=@Memo, RegDate=@RegDate " & _
                                       "WHERE Idx=@Idx "
            End If

            With cmdSQL.Parameters
                .Clear()
                ' @Idx is added in both cases; the INSERT text never references it.
                .Add("@Idx", SqlDbType.Int).Value = Idx
                .Add("@AdverTitle", SqlDbType.VarChar).Value = txtTitle.Text
                .Add("@AdverDiv", SqlDbType.VarChar).Value = cboAdverDiv.Text
                .Add("@AdverTarget", SqlDbType.VarChar).Value = txtTarget.Text
                .Add("@AdverPrice", SqlDbType.Int).Value = boxPrice.MoneyValue
                .Add("@AdverReport", SqlDbType.TinyInt).Value = usvReport.Value
                .Add("@Memo", SqlDbType.VarChar).Value = txtMemo.Text
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = dtpRegdate.Value
            End With

            cmdSQL.ExecuteNonQuery()
            ' When the form is shown with ShowDialog, this closes it and reports success to the
            ' caller; after an error the form stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            '실패메시지
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
