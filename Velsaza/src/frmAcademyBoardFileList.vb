' Lists academy-board articles that have attachments for one calendar year, shows the FTP storage
' figures, and lets the user check rows and clear their attachments. Loading fills the usage
' labels and bar, then calls lfnUpdateInfo; moving the year with the picker or the Prev/Next
' buttons reloads the list. Deleting runs lfnDeleteArticleFile and then reloads everything, and
' double-clicking opens the article after an optional password check. Each row's Tag holds its
' ArticleIdx, which links the list to the delete and view paths. The shared strConn and cmdSQL
' objects are opened and closed by each query method in its own Finally block.
Imports NControlLibrary

Public Class frmAcademyBoardFileList

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Call fnlFormLoad()
    End Sub

    Private Sub fnlFormLoad()
        Dim clsFtpInfo As VARS.clsMyList = COMMONFUNCTION.fnReturnFtpSize
        ' Both figures are divided by 1024 to show KB, so 2048 shows as 2KB; CodeData2 fills the
        ' used label and CodeData fills the remaining label.
        lblUseFileSize.Text = NPASS.FormatComma(clsFtpInfo.CodeData2 / 1024).ToString & "KB"
        lblRemaindFileSize.Text = NPASS.FormatComma(clsFtpInfo.CodeData / 1024).ToString & "KB"
        ' lblUseGraph sits over Label6, which is 400 wide, so the bar width is the
        ' CodeData2/CodeData ratio scaled to 400 px. For example, 250 over 1000 gives 100 px.
        ' When CodeData is zero the bar is left empty.
        If CDbl(clsFtpInfo.CodeData) > 0 Then
            lblUseGraph.Size = New Size(Math.Floor(CDbl(clsFtpInfo.CodeData2) / CDbl(clsFtpInfo.CodeData) * 400), 20)
        Else
            lblUseGraph.Size = New Size(0, 20)
        End If

        Call lfnUpdateInfo(lvList)
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        Call fnlViewArticle()
    End Sub

    Private Sub dtpSDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpSDate.ValueChanged
        Call lfnUpdateInfo(lvList)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The button stays disabled through the confirmation and the delete, and every exit path
        ' turns it back on.
        btnOK.Enabled = False
        If MsgBox("첨부파일을 삭제하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            btnOK.Enabled = True
            Exit Sub
        End If

        Dim iResult As Integer
        iResult = lfnDeleteArticleFile()
        ' lfnDeleteArticleFile catches its own errors, so an error before the first success
        ' returns 0 and takes this branch, while a later error still reports the partial count.
        If iResult > 0 Then
            MsgBox(iResult & "건의 첨부파일을 삭제하였습니다.", MsgBoxStyle.Information)
            COMMONFUNCTION.fnAddWorking(Me.Text, "첨부파일 삭제(" & iResult & "건)")
            ' Reloading the whole form, not just the list, also refreshes the usage labels and bar
            ' after files are removed.
            Call fnlFormLoad()
        Else
            MsgBox("삭제되지 않았습니다.", MsgBoxStyle.Information)
        End If
        btnOK.Enabled = True
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Setting Value also raises dtpSDate_ValueChanged, which reloads the list as well.
        dtpSDate.Value = dtpSDate.Value.AddYears(-1)
        Call lfnUpdateInfo(lvList)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        dtpSDate.Value = dtpSDate.Value.AddYears(1)
        Call lfnUpdateInfo(lvList)
    End Sub

    Private Sub cmSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click
        For Each lvSelectItem As ListViewItem In lvList.Items
            lvSelectItem.Checked = True
        Next
    End Sub

    Private Sub cmUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmUnselectAll.Click
        For Each lvSelectItem As ListViewItem In lvList.Items
            lvSelectItem.Checked = False
        Next
    End Sub

    Private Sub cmInvertAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmInvertAll.Click
        For Each lvSelectItem As ListViewItem In lvList.Items
            lvSelectItem.Checked = Not lvSelectItem.Checked
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the ListView from the stored procedure for the year held in dtpSDate, with one row
    ''' per article and subitems for title, author, date, file name, size and comment count.
    ''' </summary>
    Private Sub lfnUpdateInfo(ByVal lvListView As System.Windows.Forms.ListView)

        Dim lviListSingleColor As Color
        Dim iImageIdx As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SELECT_Aca_Board_Article_List_For_File"
            With cmdSQL.Parameters
                .Clear()
                ' The format keeps only the year and writes a literal 01-01, so the picker at any
                ' day of year Y gives Y-01-01 to (Y+1)-01-01.
                .Add("@StartDate", SqlDbType.SmallDateTime).Value = dtpSDate.Value.ToString("yyyy-01-01")
                .Add("@EndDate", SqlDbType.SmallDateTime).Value = dtpSDate.Value.AddYears(1).ToString("yyyy-01-01")
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID

            End With

            dr = cmdSQL.ExecuteReader

            ' The flag stays True while the rows are rebuilt, and the Finally block resets it even
            ' if an error occurs.
            isListUpdateing = True

            ' BeginUpdate stops repainting during the rebuild, and the matching EndUpdate is in
            ' Finally so the control is never left frozen.
            lvListView.BeginUpdate()
            '먼저 아이템 초기화
            lvListView.Items.Clear()

            iImageIdx = 0
            lviListSingleColor = Color.White
            If dr.HasRows = True Then
                Do While dr.Read()

                    ' DateDiff counts day boundaries, so an article registered yesterday, today or
                    ' tomorrow gets image 1 and older ones get 0.
                    If Math.Abs(DateDiff(DateInterval.Day, Now, CDate(dr("RegDate")))) < 2 Then
                        iImageIdx = 1
                    Else
                        iImageIdx = 0
                    End If

                    ' Notify overrides the age icon with image 2 and a light yellow background for
                    ' the whole row.
                    If CBool(dr("Notify")) = True Then
                        iImageIdx = 2
                        lviListSingleColor = Color.LightYellow
                    Else
                        lviListSingleColor = Color.White
                    End If

                    Dim lvItem As ListViewItem = lvListView.Items.Add(dr("HeaderText").ToString(), iImageIdx)
                    ' Subitems keep their own styles only with this off, which is why each subitem
                    ' below sets BackColor to match the row.
                    lvItem.UseItemStyleForSubItems = False
                    ' The ArticleIdx kept here is the key that lfnDeleteArticleFile and
                    ' fnlViewArticle read back.
                    lvItem.Tag = dr("ArticleIdx")
                    lvItem.BackColor = lviListSingleColor

                    If CBool(dr("Notify")) = True Then

                        With lvItem.SubItems.Add(dr("ArticleTitle").ToString())
                            .BackColor = lviListSingleColor
                            .ForeColor = Color.Blue
                            .Font = New Font("굴림", 9, FontStyle.Bold)
                        End With
                    Else
                        lvItem.SubItems.Add(dr("ArticleTitle").ToString())
                    End If

                    lvItem.SubItems.Add(dr("UserName").ToString & "(" & dr("UserID").ToString & ")").BackColor = lviListSingleColor
                    ' A difference of 0 days means it was registered today, so only the time is
                    ' shown in blue; otherwise the full date is shown.
                    If Math.Abs(DateDiff(DateInterval.Day, Now, CDate(dr("RegDate")))) < 1 Then
                        With lvItem.SubItems.Add(CDate(dr("RegDate")).ToString("tt hh:mm"))
                            .BackColor = lviListSingleColor
                            .ForeColor = Color.Blue
                        End With
                    Else
                        lvItem.SubItems.Add(CDate(dr("RegDate")).ToString("yyyy-MM-dd")).BackColor = lviListSingleColor
                    End If
                    lvItem.SubItems.Add(dr("FileName").ToString()).BackColor = lviListSingleColor
                    ' FileSize is converted from bytes to KB, so 5120 shows as 5KB.
                    lvItem.SubItems.Add(NPASS.FormatComma(dr("FileSize") / 1024) & "KB").BackColor = lviListSingleColor
                    lvItem.SubItems.Add(NPASS.FormatComma(dr("CommentCount"))).BackColor = lviListSingleColor
                Loop
            End If

            dr.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            lvListView.EndUpdate()
            isListUpdateing = False

            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Clears the attachment fields of every checked article and returns how many the stored
    ''' procedure reported as updated.
    ''' </summary>
    Private Function lfnDeleteArticleFile() As Integer
        Dim iResult As Integer = 0
        Dim lDeleteCnt As Integer
        lDeleteCnt = 0

        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_UPDATE_Aca_Board_Article_Attach"
            With cmdSQL.Parameters
                .Clear()

                ' The parameters are built once, and only @ArticleIdx changes on each pass of the
                ' loop below.
                .Add("@ArticleIdx", SqlDbType.Int)
                .Add("@FileName", SqlDbType.VarChar).Value = ""
                .Add("@FileFtpName", SqlDbType.VarChar).Value = ""
                .Add("@FileTF", SqlDbType.Bit).Value = 0
                .Add("@FileSize", SqlDbType.Int).Value = 0
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With

            ' The FTP client is created once and reused for every file deletion in the loop.
            Dim fileUpDown As ClsFileUpDown = New ClsFileUpDown(ClsFileUpDown.FtpSelect.AcademyBoard, Nothing)

            For Each lvItem As ListViewItem In lvList.CheckedItems
                cmdSQL.Parameters("@ArticleIdx").Value = lvItem.Tag
                ' The FTP file is removed only after the scalar result is positive, so a row the
                ' database did not update keeps its file.
                If cmdSQL.ExecuteScalar > 0 Then
                    lDeleteCnt = lDeleteCnt + 1
                    ' Stored files are named by article index plus the .AcaBoard suffix, for
                    ' example 57.AcaBoard.
                    fileUpDown.fnfileDelete(lvItem.Tag & ".AcaBoard")
                End If
            Next

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' An exception stops the loop, and the count of articles already cleared is still
        ' returned.
        Return lDeleteCnt
    End Function

    Private Sub fnlViewArticle()
        '게시물 미선택시
        If Me.lvList.SelectedItems.Count = 0 Then
            MsgBox("게시물을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Items that need no password pass this check immediately.
        If Me.fnPasswordConfirm() = False Then
            Return
        End If

        Try
            ' The dialog gets the selected row's article index, and an OK result reloads the list
            ' so any changes it made appear.
            Dim frmARVOpen As frmAcademyBoardView = New frmAcademyBoardView(CInt(Me.lvList.SelectedItems(0).Tag))
            If frmARVOpen.ShowDialog() = DialogResult.OK Then
                lfnUpdateInfo(Me.lvList)
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        End Try

    End Sub

    Private Function fnPasswordConfirm() As Boolean
        ' Only rows whose image index is 3 ask for a password, and all other rows are allowed at
        ' once.
        If Me.lvList.SelectedItems(0).ImageIndex <> 3 Then Return True

        Try
            Dim frmPwConfirm As frmPasswordConfirm = New frmPasswordConfirm(CInt(Me.lvList.SelectedItems(0).Tag))

            If frmPwConfirm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' After an error the function ends without a Return, so it yields the Boolean default
            ' False and the article is not opened.
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        End Try
    End Function
End Class
