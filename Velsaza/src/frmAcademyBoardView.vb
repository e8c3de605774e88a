Imports System.Data.SqlClient

''' <summary>
''' Reads one staff-board post (SP_SELECT_Aca_Board_Article_One): title, writer, text, the
''' attachment (saved from the FTP server through ClsFileUpDown) and the comments, where a comment
''' can be added. Opening counts a read; it always closes with OK so the list is reloaded.
''' </summary>
Public Class frmAcademyBoardView
    ''' <summary>
    ''' One connection and one command serve every method here. Each method opens and closes the
    ''' connection inside Try/Finally, and parameters stay on the command from one query to the
    ''' next.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Private intArticleIdx As Integer
    Private strFileName As String = ""
    Private strFileFtpName As String = ""

    Public Sub New(ByVal ArticleIdx As Integer)
        InitializeComponent()
        intArticleIdx = ArticleIdx
    End Sub

    Private Sub frmAcademyBoardView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Try
            strConn.Open()
            cmdSQL.CommandText = "UPDATE Aca_Board_Article SET ReadCount=ReadCount+1 WHERE ArticleIdx=@ArticleIdx"
            ' @ArticleIdx stays in the parameter collection, and the stored procedure and the
            ' comment query below reuse it.
            cmdSQL.Parameters.Add("@ArticleIdx", SqlDbType.Int).Value = intArticleIdx
            cmdSQL.ExecuteNonQuery()

            ' The command type goes back to Text in Finally, so UpdateComments and the comment
            ' insert run as plain SQL.
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SELECT_Aca_Board_Article_One"
            Using dr As SqlDataReader = cmdSQL.ExecuteReader
                If dr.Read Then
                    lblTitle.Text = dr("ArticleTitle").ToString
                    lblWriter.Text = dr("UserName").ToString & "(" & dr("UserId").ToString & ")"
                    txtContents.Text = dr("ArticleContents").ToString
                    strFileName = dr("FileName").ToString
                    strFileFtpName = dr("FileFtpName").ToString
                    If strFileName.Length > 0 Then
                        ' The size is integer-divided by 1024 and shown with commas. For example,
                        ' 5000 bytes gives 4 KB, and 2,560,000 bytes gives "2,500KB".
                        lnkFile.Text = "첨부파일 : " & strFileName & " (" & NControlLibrary.NPASS.FormatComma(CStr(CInt(dr("FileSize")) \ 1024)) & "KB)"
                    Else
                        lnkFile.Text = "첨부파일 없음"
                        ' Disabling the link keeps the download handler from running when there is
                        ' no file.
                        lnkFile.Enabled = False
                    End If
                End If
            End Using
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            cmdSQL.CommandType = CommandType.Text
            strConn.Close()
        End Try
        ' This runs after Finally has closed the connection, because UpdateComments opens it
        ' again.
        UpdateComments()
    End Sub

    Private Sub UpdateComments()
        Try
            strConn.Open()
            ' This query has no parameter setup of its own. It depends on @ArticleIdx already
            ' being on the command.
            cmdSQL.CommandText = "SELECT UserName, UserID, Comment, RegDate FROM Aca_Board_Comment WHERE ArticleIdx=@ArticleIdx ORDER BY CommentIdx"
            lvComment.Items.Clear()
            Using dr As SqlDataReader = cmdSQL.ExecuteReader
                While dr.Read
                    With lvComment.Items.Add(dr("UserName").ToString & "(" & dr("UserID").ToString & ")")
                        .SubItems.Add(dr("Comment").ToString)
                        .SubItems.Add(CDate(dr("RegDate")).ToString("yyyy-MM-dd HH:mm"))
                    End With
                End While
            End Using
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub btnComment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnComment.Click
        If txtComment.Text.Trim.Length = 0 Then Exit Sub
        Try
            strConn.Open()
            cmdSQL.CommandText = "INSERT INTO Aca_Board_Comment(ArticleIdx, UserID, UserName, Comment, RegDate) VALUES(@ArticleIdx, @UserID, @UserName, @Comment, GETDATE())"
            With cmdSQL.Parameters
                ' Clearing first keeps @ArticleIdx from being added twice, since Load already put
                ' it on the command.
                .Clear()
                .Add("@ArticleIdx", SqlDbType.Int).Value = intArticleIdx
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@UserName", SqlDbType.VarChar).Value = VARS.LOGIN_USER_NAME
                .Add("@Comment", SqlDbType.VarChar).Value = txtComment.Text.Trim
            End With
            cmdSQL.ExecuteNonQuery()
            ' After the insert, the collection is cut back to @ArticleIdx alone, which is the only
            ' parameter the comment query needs.
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@ArticleIdx", SqlDbType.Int).Value = intArticleIdx
            ' The text box is emptied only when the insert succeeds. After a failure, the comment
            ' stays in the box so it can be sent again.
            txtComment.Text = ""
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
        End Try
        UpdateComments()
    End Sub

    Private Sub lnkFile_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkFile.LinkClicked
        Dim sfd As New SaveFileDialog
        sfd.FileName = strFileName
        If sfd.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim clsFile As New ClsFileUpDown(ClsFileUpDown.FtpSelect.AcademyBoard, Nothing)
        ' The file is fetched by its FTP name and written to the path chosen in the dialog. The
        ' message depends on whether fnfileDownLoad returns True.
        If clsFile.fnfileDownLoad(strFileFtpName, sfd.FileName) Then
            COMMONFUNCTION.ShowMsg("첨부파일을 저장하였습니다.", MsgStyle.Success)
        Else
            MsgBox("첨부파일을 받지 못했습니다.", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
