''' <summary>
''' Lets the user attach GIF or JPEG photos to the event whose key is in Idx, upload new ones over
''' FTP and record them in AcaEvent_Photo. On load, the event's saved rows fill lvFiles and set the
''' next file sequence number. Adding photos appends rows with a generated web name and an id of
''' "0". OK uploads each "0" row, marks failed rows "-1", inserts the rows still at "0", then closes
''' with OK. The third list column carries this state, and the shared connection and command are
''' opened and closed within each operation.
''' </summary>
Public Class frmAcaEventPhotoAdd

    ''' <summary>
    ''' One connection and command are shared by the load, insert and delete steps; each step opens
    ''' the connection and closes it in its own Finally block.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    Dim dr As SqlClient.SqlDataReader

    Private WithEvents ftp As New FtpConnection()
    ''' <summary>
    ''' The caller must set this before the form loads, because Load queries by it and every new web
    ''' file name embeds it.
    ''' </summary>
    Public Idx As Integer = 0
    ''' <summary>
    ''' Next sequence number for generated web file names; it is seeded from the saved rows and
    ''' advanced for each photo added.
    ''' </summary>
    Dim ImageIdx As Integer = 0

    Dim strFtpHostName As String = "www.photohost.example"
    Dim strFtpUserID As String = "ftpuser"
    ''' <summary>
    ''' These two values are passed to NPASS.ReturnDecrypt only when the FTP_PASSWORD lookup returns
    ''' Nothing.
    ''' </summary>
    Dim strFtpUserPWD As String = "ENCRYPTED_FTP_PASSWORD"
    Dim strFtpUserPWD2 As String = "DECRYPTION_KEY"
    Dim strFtpPort As Integer = 5601

    Private Sub frmAcaEventPhotoAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Call UpdateGrid_Photo()
    End Sub

    Private Sub UpdateGrid_Photo()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT Idx, FileName, WebFileName FROM AcaEvent_Photo WHERE EventIdx=@Idx "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = Idx
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' Icon index 0 is the initial state. An upload sets it to 1 while sending, 2
                    ' on success and 3 on failure. The sub-items hold the web name and the table
                    ' key, so saved rows have a positive id.
                    With lvFiles.Items.Add(dr("FileName"), 0)
                        .SubItems.Add(dr("WebFileName"))
                        .SubItems.Add(dr("Idx"))
                        ' The sequence number is the third "_" segment of the name before the
                        ' first dot. For example, "A1_00012_007.jpg" gives "007", or 7. After the
                        ' loop it becomes 8, so new names do not reuse a saved number.
                        ImageIdx = dr("WebFileName").ToString.Split(".")(0).Split("_")(2).ToString()
                    End With
                End While
            End If
            ImageIdx += 1
            dr.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
        If lvFiles.SelectedItems.Count = 0 Then Exit Sub
        Call ViewImage(lvFiles.SelectedItems(0).SubItems(0).Text)
    End Sub

    Private Sub ViewImage(ByVal Filename As String)
        Try
            If System.IO.File.Exists(Filename) Then
                ' The bytes are read into memory so the image does not keep the file open. A
                ' missing file leaves the previous preview in place.
                picPreview.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(Filename)))
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub rdoViewDiv1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoViewDiv1.CheckedChanged, rdoViewDiv2.CheckedChanged
        If rdoViewDiv1.Checked Then
            picPreview.SizeMode = PictureBoxSizeMode.StretchImage
        Else
            picPreview.SizeMode = PictureBoxSizeMode.CenterImage
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If MsgBox("샘플넷 서버로 파일 업로드 하시겠습니까?" & vbNewLine & _
                  "이 작업은 파일의 크기에 따라 수초에서 수분 가량 소요됩니다.", _
                  MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        Try
            Cursor = Cursors.WaitCursor

            ' This repaints the form after the confirmation box closes and before the upload panel
            ' appears.
            Refresh()
            picPreview.Image = Nothing
            pnlUpload.Visible = True
            pnlUpload.Refresh()

            pgbFile.Value = 0
            Try
                ftp.Hostname = strFtpHostName
                ftp.Username = strFtpUserID
                ' The value from DBCONN.rk.GetValue for FTP_PASSWORD is used when it is not
                ' Nothing; otherwise the password is decrypted from the two fields above.
                ftp.Password = If(DBCONN.rk.GetValue("FTP_PASSWORD", Nothing), NControlLibrary.NPASS.ReturnDecrypt(strFtpUserPWD, strFtpUserPWD2))
                ftp.Port = strFtpPort
                ftp.WorkDir = "/www/Detail/Upload/EventImage"
                ftp.Passive = True
                ftp.Connect()

                ' Removing before adding keeps a single subscription, so repeated OK clicks do not
                ' make each progress event step the bar more than once.
                RemoveHandler ftp.pgbRefresh, AddressOf pgbRefreshCall
                AddHandler ftp.pgbRefresh, AddressOf pgbRefreshCall

                If ftp.IsConnected Then
                    For Each itm As ListViewItem In lvFiles.Items
                        ' Only rows not yet stored are sent. A row marked "-1" by an earlier
                        ' attempt is skipped here and in the insert loop.
                        If CInt(itm.SubItems(2).Text) = 0 Then
                            Try
                                itm.ImageIndex = 1
                                itm.EnsureVisible()
                                lvFiles.Refresh()

                                If IO.File.Exists(itm.SubItems(0).Text) Then
                                    If ftp.UploadFile(itm.SubItems(0).Text, itm.SubItems(1).Text) Then
                                        itm.ImageIndex = 2
                                        lvFiles.Refresh()
                                    Else
                                        ' Setting "-1" keeps a failed file out of the database
                                        ' insert below, while the loop goes on with the other
                                        ' files.
                                        itm.SubItems(2).Text = "-1"
                                        itm.ImageIndex = 3
                                        lvFiles.Refresh()
                                    End If
                                Else
                                    itm.SubItems(2).Text = "-1"
                                    itm.ImageIndex = 3
                                    lvFiles.Refresh()
                                End If
                            Catch ex As Exception
                                itm.SubItems(2).Text = "-1"
                                itm.ImageIndex = 3
                                Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                            End Try
                        End If
                    Next
                Else
                    MsgBox("FTP 접속에 실패하였습니다." & vbNewLine & _
                           "잠시 후에 다시 시도하여 주세요.", MsgBoxStyle.Exclamation)
                    ' Both this exit and the one in the Catch still run the Finally block, and
                    ' both skip the database insert entirely.
                    Exit Sub
                End If
            Catch ex As Exception
                Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                Exit Sub
            Finally
                ' The bar is forced to full and the connection is closed whether the uploads
                ' succeeded, failed or threw.
                pgbFile.Value = pgbFile.Maximum
                ftp.Disconnect()
            End Try

            Try
                strConn.Open()

                cmdSQL.CommandType = CommandType.Text
                ' One parameter set is built once, with placeholder values that are replaced for
                ' each row before every ExecuteNonQuery.
                cmdSQL.CommandText = "INSERT INTO AcaEvent_Photo(EventIdx, WebFileName, FileName) " & _
                                     "VALUES(@EventIdx, @WebFileName, @FileName) "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@EventIdx", SqlDbType.Int).Value = Idx
                    .Add("@WebFileName", SqlDbType.VarChar).Value = ""
                    .Add("@FileName", SqlDbType.VarChar).Value = ""
                End With

                For Each itm As ListViewItem In lvFiles.Items
                    If CInt(itm.SubItems(2).Text) = 0 Then
                        cmdSQL.Parameters("@WebFileName").Value = itm.SubItems(1).Text
                        cmdSQL.Parameters("@FileName").Value = itm.SubItems(0).Text

                        cmdSQL.ExecuteNonQuery()
                    End If
                Next

                ' Setting DialogResult closes a form shown with ShowDialog and tells the caller
                ' that the photos were saved.
                DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            Catch ex As Exception
                Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
            End Try

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The Integer argument is ignored; each event advances the bar by one Step.
    ''' </summary>
    Public Sub pgbRefreshCall(ByVal sender As Integer)
        pgbFile.PerformStep()
        pgbFile.Refresh()
    End Sub

    Private Sub btnPhotoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhotoAdd.Click
        Try
            Dim LocalFilename As String = ""
            Dim fe As String = ""
            Dim FileNameCount As Integer = 0

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each filename As String In OpenFileDialog1.FileNames()
                    OpenFileDialog1.FileName = filename

                    Using stream As System.IO.Stream = OpenFileDialog1.OpenFile()
                    ' The limit is 500,000 bytes. Exit Sub abandons the rest of the selection, but
                    ' files already added in this pass stay in the list.
                    If stream.Length > 500000 Then
                        MsgBox("이미지 파일의 크기는 500KB 보다 작아야 합니다.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    Else
                        ' The maximum grows by the file size in KB. For example, 300,000 / 1024 =
                        ' 292.97, which CInt rounds to 293.
                        pgbFile.Maximum += CInt(stream.Length / 1024)
                    End If
                    End Using

                    '파일타입 체크 (확장자)
                    FileNameCount = filename.Split(".").Length
                    ' The extension is the last dot-separated segment, lowercased. For example,
                    ' "C:\p\a.b.JPG" splits into 3 parts and gives "jpg". A path with no dot
                    ' yields the whole path, which fails the type check.
                    fe = filename.Split(".")(FileNameCount - 1).ToLower()

                    If fe = "gif" Or fe = "jpg" Or fe = "jpeg" Then
                        ' The name is the academy code, the five-digit Idx and the three-digit
                        ' sequence. For example, code "A1", Idx 12 and ImageIdx 7 give
                        ' "A1_00012_007.jpg".
                        LocalFilename = VARS.ACADEMY_CODE & "_" & _
                                        Idx.ToString.PadLeft(5, "0") & "_" & _
                                        ImageIdx.ToString.PadLeft(3, "0") & "." & fe

                        ImageIdx += 1

                        With lvFiles.Items.Add(filename, 0)
                            .SubItems.Add(LocalFilename)
                            .SubItems.Add("0")
                        End With

                        Call ViewImage(filename)
                    End If

                    ' The count is checked after each add, a photo added over the limit is taken
                    ' out again, and Exit For drops the remaining files in the selection.
                    If lvFiles.Items.Count > 20 Then
                        lvFiles.Items(lvFiles.Items.Count - 1).Remove()
                        ' The counter steps back by one so that the number given to the removed
                        ' entry can be given again.
                        ImageIdx -= 1
                        MsgBox("한 행사당 사진은 20개까지 첨부가 가능합니다.", MsgBoxStyle.Exclamation)
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnPhotoRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhotoRemove.Click
        If lvFiles.SelectedItems.Count = 0 Then
            MsgBox("삭제할 사진을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor

            ' Rows with a positive id exist in the table and are deleted there first. Rows with
            ' "0" or "-1" were never stored, so they are only dropped from the list.
            If CInt(lvFiles.SelectedItems(0).SubItems(2).Text) > 0 Then
                '기존 첨부된 화일은 사진 정보를 삭제한다.
                Try
                    strConn.Open()
                    cmdSQL.CommandType = CommandType.Text
                    cmdSQL.CommandText = "DELETE FROM AcaEvent_Photo WHERE Idx=@Idx "
                    With cmdSQL.Parameters
                        .Clear()
                        .Add("@Idx", SqlDbType.Int).Value = CInt(lvFiles.SelectedItems(0).SubItems(2).Text)
                    End With
                    cmdSQL.ExecuteNonQuery()
                Catch ex As Exception
                    Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                Finally
                    strConn.Close()
                End Try
            End If

            ' The list entry is removed even when the delete above raised an error, because that
            ' error is reported and handled inside the inner Try.
            lvFiles.SelectedItems(0).Remove()

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
