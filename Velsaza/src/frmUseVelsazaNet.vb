Imports System.IO
Imports System.Data.SqlClient 'SQL Server DBMS 관련 클래스 추가

Public Class frmUseVelsazaNet
    'DB
    Private strConn As New SqlConnection(DBCONN.ConnectionString) 'DB 연결 생성자 생성
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader

    ''' <summary>
    ''' These fields are filled by the Load handler and are read later when OK is pressed. If no row
    ''' matched, or loading failed, they stay empty strings and the insert writes empty values.
    ''' </summary>
    Private strAcademyName As String = "" '학원명
    Private strAcademyDiv As String = "" '학교구분
    Private strAcademyTel As String = ""       '전화
    Private strAcademyFax As String = ""       '팩스
    Private strAcademyZip As String = ""       '우편번호 
    Private strAcademyAddress1 As String = ""  '주소1
    Private strAcademyAddress2 As String = ""  '주소2
    Private strAcademyHomepage As String = "" '홈페이지


    Private Sub frmUseVelsazaNet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Try
            strConn.Open()

            '학원 정보
            cmdSQL.CommandText = "SELECT A.aca_name, A.aca_div, tel, A.fax, A.zip, A.address1, A.address2, B.homepage " & _
                                 "FROM Velsaza..Academy A JOIN Velsaza..Admin B ON A.id=B.id " & _
                                 "WHERE A.admincode=@admincode "
            With cmdSQL.Parameters
                .Clear()
                .Add("@admincode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With

            dr = cmdSQL.ExecuteReader
            ' When several rows match the admin code, each loop pass overwrites the fields, so the
            ' last row read wins.
            If dr.HasRows = True Then
                While (dr.Read())
                    ' A NULL column is read as an empty string.
                    txtAcademyName.Text = dr("aca_name").ToString()
                    strAcademyName = dr("aca_name").ToString()
                    strAcademyDiv = dr("aca_div").ToString()
                    strAcademyTel = dr("tel").ToString()
                    strAcademyFax = dr("fax").ToString()
                    strAcademyZip = dr("zip").ToString()
                    strAcademyAddress1 = dr("address1").ToString()
                    strAcademyAddress2 = dr("address2").ToString()
                    strAcademyHomepage = dr("homepage").ToString()
                End While
            End If
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Answering No leaves the form open and touches neither the server nor the database.
        If MsgBox("에듀그램넷으로 등록하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim tran As SqlTransaction = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor

            '이미지 업로드
            If txtAcademyImageFile.Text.Length > 0 Then
                Try
                    ftp.Hostname = "www.velsaza.example"
                    ftp.Username = "uploaduser"
                    ' Uses the value stored under the registry key when one exists. Otherwise it
                    ' falls back to the result of the decrypt call.
                    ftp.Password = If(DBCONN.rk.GetValue("FTP_PASSWORD", Nothing), NControlLibrary.NPASS.ReturnDecrypt("ENCRYPTED_FTP_PASSWORD", "DECRYPT_KEY"))
                    ftp.Port = 5601
                    ftp.WorkDir = "/www/Detail/Upload/AcademyImage"
                    ftp.Passive = True
                    ftp.Connect()
                    If ftp.IsConnected = True Then
                        ' The handler is removed before it is added, so repeated OK clicks do not
                        ' attach it twice.
                        RemoveHandler ftp.pgbRefresh, AddressOf pgbRefreshCall
                        AddHandler ftp.pgbRefresh, AddressOf pgbRefreshCall
                        ' The extension is the text after the last dot. For example,
                        ' "logo.small.jpg" splits into three parts and gives "jpg". A name without
                        ' a dot gives the whole name.
                        Dim strImageExt() As String = txtAcademyImageFile.Text.Split(".")
                        Dim strFileExt As String = strImageExt(strImageExt.Length - 1)
                        ' The local file is the copy that btnFileFind placed in tempimg. The
                        ' remote name is the academy code plus the extension, for example the code
                        ' with ".jpg" added.
                        If ftp.UploadFile(Application.StartupPath & "\tempimg\" & txtAcademyImageFile.Text, VARS.ACADEMY_CODE & "." & strFileExt) = False Then
                            MsgBox("파일 업로드에 실패하였습니다.(1)", MsgBoxStyle.Exclamation)
                        End If
                        ftp.Disconnect()
                    Else
                        MsgBox("파일 업로드에 실패하였습니다.(2)", MsgBoxStyle.Exclamation)
                    End If
                Catch ex As Exception
                    MsgBox("파일 업로드에 실패하였습니다.(3)", MsgBoxStyle.Exclamation)
                    COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                Finally
                    ' Disconnects here too, so a connection opened before an exception is not left
                    ' open.
                    If ftp.IsConnected = True Then ftp.Disconnect()
                End Try
            End If

            '학원 등록
            strConn.Open()
            tran = strConn.BeginTransaction()
            ' A SqlCommand run on a connection with a pending local transaction must carry that
            ' transaction. Otherwise ExecuteNonQuery throws.
            cmdSQL.Transaction = tran

            ' Delete then insert replaces the record in one transaction; if the insert fails, the
            ' old row is kept.
            cmdSQL.CommandText = "DELETE FROM VelsazaWeb..TB_Academy WHERE AdminCode=@admincode "
            With cmdSQL.Parameters
                .Clear()
                .Add("@admincode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With
            cmdSQL.ExecuteNonQuery()


            cmdSQL.CommandText = "INSERT INTO VelsazaWeb..TB_Academy(AdminCode, AcademyAuth, AcademyName, AcademyDiv, AcademyTel, AcademyAddTel, Zip, Address1, Address2, Homepage, AcademyIntro, RegID) " & _
                            "VALUES(@AdminCode, @AcademyAuth, @AcademyName, @AcademyDiv, @AcademyTel, @AcademyAddTel, @Zip, @Address1, @Address2, @Homepage, @AcademyIntro, @RegID) "
            With cmdSQL.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                ' Registration always marks the academy as authorized.
                .Add("@AcademyAuth", SqlDbType.Bit).Value = True
                .Add("@AcademyName", SqlDbType.VarChar).Value = strAcademyName
                .Add("@AcademyDiv", SqlDbType.VarChar).Value = strAcademyDiv
                .Add("@AcademyTel", SqlDbType.VarChar).Value = strAcademyTel
                ' The fax number read at load time is stored in the AcademyAddTel column.
                .Add("@AcademyAddTel", SqlDbType.VarChar).Value = strAcademyFax
                .Add("@Zip", SqlDbType.VarChar).Value = strAcademyZip
                .Add("@Address1", SqlDbType.VarChar).Value = strAcademyAddress1
                .Add("@Address2", SqlDbType.VarChar).Value = strAcademyAddress2
                .Add("@Homepage", SqlDbType.VarChar).Value = strAcademyHomepage
                ' Only the introduction comes from user input on this form. Every other column
                ' comes from the values captured at load.
                .Add("@AcademyIntro", SqlDbType.VarChar).Value = txtAcademyIntro.Text
                .Add("@RegID", SqlDbType.VarChar).Value = "에듀그램학원"
            End With
            cmdSQL.ExecuteNonQuery()
            tran.Commit()

            ' Setting DialogResult closes a modally shown form and reports success. On any failure
            ' the form stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' After a commit or rollback, Connection returns Nothing. That, together with the
            ' Nothing check, limits rollback to a transaction that was started and is still
            ' pending.
            If tran IsNot Nothing AndAlso tran.Connection IsNot Nothing Then tran.Rollback()
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    Private Sub btnFileFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileFind.Click
        Dim ofdImage As New OpenFileDialog
        Dim Stream As Stream = Nothing

        Try
            ofdImage.Title = "학원 이미지 선택"
            ofdImage.Filter = "이미지 파일(*.gif; *.jpg; *.jpeg)|*.gif; *.jpg; *.jpeg"
            If ofdImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Stream = ofdImage.OpenFile()
                ' The limit is 200,000 bytes. For example, a 250,000-byte file is rejected. Exit
                ' Sub inside Try still runs the Finally block, which closes the stream.
                If Stream.Length > 200000 Then
                    MsgBox("이미지 파일의 크기는 200KB 보다 작아야 합니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    ' Counts the backslashes in the full path and uses that count as the index of
                    ' the last split part. For "C:\img\a.jpg" the count is 2, and part 2 is
                    ' "a.jpg".
                    Dim i As Integer = ofdImage.FileName.Length - ofdImage.FileName.Replace("\", "").Length
                    txtAcademyImageFile.Text = ofdImage.FileName.Split("\")(i)
                    ' Copy overwrites a file of the same name already in tempimg.
                    File.Copy(ofdImage.FileName, Application.StartupPath & "\tempimg\" & txtAcademyImageFile.Text, True)
                End If
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' The stream was opened only to read the file size, and is released here on every
            ' path.
            If Stream IsNot Nothing Then Stream.Close()
            ofdImage.Dispose()
        End Try
    End Sub

#Region "FTP 업로드"
    ''' <summary>
    ''' Declared WithEvents and shared across clicks. Each upload sets all connection settings again
    ''' before Connect.
    ''' </summary>
    Private WithEvents ftp As New FtpConnection
    ''' <summary>
    ''' Attached to the pgbRefresh event during each upload. Its integer argument is not used.
    ''' </summary>
    Public Sub pgbRefreshCall(ByVal sender As Integer)

    End Sub
#End Region

End Class
