' Provides a monthly board screen: it lists articles from a stored procedure for the chosen
' header, author, month and keyword, and opens view, write and edit dialogs for the selected row.
' Every refresh goes through lfnUpdateInfo, which reads the combo boxes, the date picker and the
' keyword box and rebuilds the list view. Each row's ImageIndex records its kind, and
' fnPasswordConfirm relies on it to ask for a password before a secret article is opened, edited
' or deleted. lfnUpdateInfo and lfnDeleteArticle share the connection strConn and the command
' cmdSQL, opening and closing the connection within each call.
Imports System.Data.SqlClient
Imports NControlLibrary
Partial Public Class frmAcademyBoard
    Inherits frmAnParentMdiChilde

    '+----------------------------------------------------------------
    '|프로시져 이름: frmLoad_Load
    '|기  능  설  명: 초기 화면 로딩
    '|       매개  변수: 
    '|     로컬 변수(타입): 
    '|     호출 프로시저: 
    '|     See Also: 
    '+----------------------------------------------------------------
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fnAddWorking("[실행] " & Me.Text)

        '-----------------------------------------------------
        '콤보박스 선택

        Call fnSetComboUsers(cboTeacher, True)
        ' Both combos must be filled before the first list load, because lfnUpdateInfo casts their
        ' selected items to clsMyList to read the filter codes.
        Call fnSetComboBoardHeader(cboBoardHeader, True)

        '-----------------------------------------------------
        '버튼 이벤트 처리
        btnFileControl.Enabled = IS_ADMIN_USER
        ' The first load uses the month already shown in dtpSDate and an empty keyword.
        Call lfnUpdateInfo(Me.lvList)

    End Sub

    Private Sub txtKeyword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKeyword.KeyPress
        ' Only the Enter key starts a search, so typing a keyword alone does not query the
        ' database.
        If e.KeyChar = Chr(13) Then
            Call lfnUpdateInfo(Me.lvList)
        End If
    End Sub
    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        Call fnlViewArticle()
    End Sub
    Private Sub btnSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch1.Click
        Call lfnUpdateInfo(Me.lvList)
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Moving back one month and then reloading keeps the list in step with the picker, because
        ' lfnUpdateInfo derives the whole month range from dtpSDate.
        dtpSDate.Value = dtpSDate.Value.AddMonths(-1)
        Call lfnUpdateInfo(Me.lvList)
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        dtpSDate.Value = dtpSDate.Value.AddMonths(+1)
        Call lfnUpdateInfo(Me.lvList)
    End Sub
    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        dtpSDate.Value = Now
        Call lfnUpdateInfo(Me.lvList)
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Call lfnUpdateInfo(Me.lvList)
    End Sub
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        Call fnlViewArticle()
    End Sub
    '+----------------------------------------------------------------
    '|프로시져 이름: btnWrite_Click
    '|기  능  설  명: 게시물 등록
    '|       매개  변수: 
    '|     로컬 변수(타입): 
    '|     호출 프로시저: 
    '|     See Also: 
    '+----------------------------------------------------------------
    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        ' An index of 0 opens the write dialog for a new article; the edit path passes the
        ' selected row's article index instead.
        Dim frm As New frmAcademyBoardWrite(0)

        Try
            If frm.ShowDialog = DialogResult.OK Then
                Call lfnUpdateInfo(Me.lvList)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try

    End Sub
    '+----------------------------------------------------------------
    '|프로시져 이름: btnModify_Click
    '|기  능  설  명: 게시물 수정
    '|       매개  변수: 
    '|     로컬 변수(타입): 
    '|     호출 프로시저: 
    '|     See Also: 
    '+----------------------------------------------------------------
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click

        Dim frm As frmAcademyBoardWrite

        If lvList.SelectedItems.Count = 0 Then
            MsgBox("수정할 게시물을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' For a secret row this asks for the password first, and cancelling it ends the edit
        ' without opening the dialog.
        If Not fnPasswordConfirm() Then Exit Sub

        Try
            frm = New frmAcademyBoardWrite(lvList.SelectedItems(0).Tag)
            If frm.ShowDialog = DialogResult.OK Then
                Call lfnUpdateInfo(Me.lvList)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try

    End Sub

    '+----------------------------------------------------------------
    '|프로시져 이름: btnDelete_Click
    '|기  능  설  명: 선택된 정보 삭제
    '|       매개  변수: 
    '|     로컬 변수(타입): 
    '|     호출 프로시저: 
    '|     See Also: 
    '+----------------------------------------------------------------
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If lvList.SelectedItems.Count = 0 Then
            MsgBox("삭제할 게시물을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Not fnPasswordConfirm() Then Exit Sub

        '-------------------------------------
        '덧글 확인
        If lvList.SelectedItems(0).SubItems(5).Text <> "0" Then
            ' Administrators may delete an article with comments after confirming, while other
            ' users are stopped here; the stored procedure can also refuse such a delete with -4.
            If IS_ADMIN_USER Then
                If MsgBox("덧글도 함께 삭제됩니다." & vbCrLf & "삭제하시겠습니까?", _
                          MsgBoxStyle.Question + MsgBoxStyle.YesNo) = _
                          MsgBoxResult.No Then Exit Sub
            Else
                MsgBox("덧글이 있는 글은 삭제가 불가능합니다.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If

        Else
            If MsgBox("게시물을 정말로 삭제하시겠습니까?", _
                            MsgBoxStyle.Question + MsgBoxStyle.YesNo) = _
                            MsgBoxResult.No Then Exit Sub
        End If

        '-----------------------------------------------------------
        '디비 삭제 및 첨부파일 삭제 허용
        If lfnDeleteArticle(lvList.SelectedItems(0).Tag) Then
            '첨부 파일 삭제
            Dim clsFile As New ClsFileUpDown(ClsFileUpDown.FtpSelect.AcademyBoard, Nothing)
            ' The attachment is removed only after the database delete succeeds, and its name is
            ' the article index followed by ".AcaBoard".
            Call clsFile.fnfileDelete(lvList.SelectedItems(0).Tag & ".AcaBoard")

            'UI 업데이트
            Call lfnUpdateInfo(Me.lvList)
        End If
    End Sub

    ''' <summary>
    ''' The button is enabled only for administrators when the form loads.
    ''' </summary>
    Private Sub btnFileControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileControl.Click
        Try
            Dim frm As New frmAcademyBoardFileList
            Call frm.ShowDialog()
            ' Header items may change in the file dialog, so the header combo is reloaded
            ' afterward.
            Call fnSetComboBoardHeader(cboBoardHeader, True)
        Catch ex As Exception
            ErrorReports(Me.Text, ex)

        End Try
    End Sub

    Private Sub ucBoardArticleDiv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucBoardArticleDiv.Click
        Try

            Dim frm As New frmAcademyBoardArticleDiv
            Call frm.ShowDialog()

            ' Reloading the header combo makes any header added, renamed or removed in the dialog
            ' appear in the filter.
            Call fnSetComboBoardHeader(cboBoardHeader, True)

        Catch ex As Exception
            ErrorReports(Me.Text, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Fills the list view from SP_SELECT_Aca_Board_Article_List, one row per article, with columns
    ''' header, title, author, date, attachment mark, comment count and read count.
    ''' </summary>
    Private Sub lfnUpdateInfo(ByVal lvListView As ListView)

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_SELECT_Aca_Board_Article_List"
                With .Parameters
                    .Clear()
                    .Add("@ArticleHeaderIdx", SqlDbType.Int).Value = DirectCast(cboBoardHeader.SelectedItem, clsMyList).CodeData
                    ' The range is from the first day of the selected month up to the first day of
                    ' the next month, so a day in mid-month gives exactly that whole month.
                    .Add("@StartDate", SqlDbType.SmallDateTime).Value = dtpSDate.Value.ToString("yyyy-MM-01")
                    .Add("@EndDate", SqlDbType.SmallDateTime).Value = dtpSDate.Value.AddMonths(1).ToString("yyyy-MM-01")
                    .Add("@SearchUserID", SqlDbType.VarChar).Value = DirectCast(cboTeacher.SelectedItem, clsMyList).CodeData
                    ' The user ID is passed along with the author filter, so the procedure can
                    ' decide what the current user may see.
                    .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                    .Add("@Keyword", SqlDbType.VarChar).Value = txtKeyword.Text
                End With

                dr = .ExecuteReader()
            End With

            ' isListUpdateing stays raised while the rows are rebuilt and is cleared in Finally,
            ' even when the load fails.
            isListUpdateing = True
            lvListView.BeginUpdate()
            lvListView.Items.Clear()

            Dim intIndex As Integer = 0
            Dim mColor As Color = Color.White

            If dr.HasRows Then
                Do Until dr.Read = False

                    ' The icon index is chosen in order: 0 normal, 1 registered within two days of
                    ' now, 2 notice, 3 secret; later tests override earlier ones, so a secret
                    ' notice gets 3.
                    If Math.Abs(DateDiff(DateInterval.Day, Now, CDate(dr.Item("RegDate")))) < 2 Then
                        intIndex = 1
                    Else
                        intIndex = 0
                    End If

                    If CType(dr.Item("Notify"), Boolean) Then
                        intIndex = 2
                        ' mColor is set on every row, so one notice does not tint the rows after
                        ' it.
                        mColor = Color.LightYellow
                    Else
                        mColor = Color.White
                    End If
                    If CType(dr.Item("SecretTF"), Boolean) Then
                        ' Index 3 is the only sign of a secret article that fnPasswordConfirm
                        ' checks.
                        intIndex = 3
                    End If

                    With lvListView.Items.Add(dr.Item("HeaderText").ToString, intIndex)
                        ' Turning this off lets each sub-item keep its own back and fore colors
                        ' and fonts instead of copying the item's style.
                        .UseItemStyleForSubItems = False
                        ' Tag holds the article index that the view, edit, delete and password
                        ' forms all receive.
                        .Tag = dr.Item("ArticleIdx")
                        .BackColor = mColor

                        '***********************************************************
                        '제목
                        If dr.Item("Notify") Then
                            With .SubItems.Add(dr.Item("ArticleTitle").ToString)
                                .BackColor = mColor
                                .ForeColor = Color.Blue
                                .Font = New Font("굴림", 9, FontStyle.Bold)
                            End With

                        Else
                            .SubItems.Add(dr.Item("ArticleTitle").ToString)
                        End If

                        '***********************************************************
                        .SubItems.Add(dr.Item("UserName").ToString & "(" & dr.Item("UserID").ToString & ")").BackColor = mColor

                        '***********************************************************

                        If Math.Abs(DateDiff(DateInterval.Day, Now, CDate(dr.Item("RegDate")))) < 1 Then
                            ' Articles less than one day from now show only the time, with an
                            ' AM/PM marker, in blue; older ones show the date.
                            With .SubItems.Add(CDate(dr.Item("RegDate")).ToString("tt hh:mm"))
                                .BackColor = mColor
                                .ForeColor = Color.Blue
                            End With

                        Else
                            .SubItems.Add(CDate(dr.Item("RegDate")).ToString("yyyy-MM-dd")).BackColor = mColor
                        End If

                        '***********************************************************
                        With .SubItems.Add(IIf(CType(dr.Item("FileTF"), Boolean), "@", ""))
                            .BackColor = mColor
                            .ForeColor = Color.Blue
                        End With

                        ' This column is SubItems(5), which btnDelete_Click reads as the comment
                        ' count.
                        .SubItems.Add(NPASS.FormatComma(dr.Item("CommentCount"))).BackColor = mColor
                        .SubItems.Add(NPASS.FormatComma(dr.Item("ReadCount"))).BackColor = mColor
                    End With

                Loop
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex)
            ' Finally still runs after Exit Sub, so the connection is closed and the cursor and
            ' update state are restored.
            Exit Sub
        Finally
            strConn.Close()

            lvListView.EndUpdate()
            isListUpdateing = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when SP_DELETE_Aca_Board_Article returns a positive number; the admin
    ''' flag, user ID and academy code let the procedure decide whether this user may delete.
    ''' </summary>
    Private Function lfnDeleteArticle(ByVal intIdx As Integer) As Boolean

        Dim RTN As Boolean = False
        Dim RTN_COUNT As Integer = 0
        Try

            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_DELETE_Aca_Board_Article"
                With .Parameters
                    .Clear()
                    .Add("@ArticleIdx", SqlDbType.Int).Value = intIdx
                    .Add("@AdminTF", SqlDbType.Bit).Value = IS_ADMIN_USER
                    .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                    .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                End With

                ' ExecuteScalar gives back the procedure's result code, which is used as an
                ' integer below.
                RTN_COUNT = .ExecuteScalar()

            End With

        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' When the call throws, RTN_COUNT stays 0 and falls to Case Else, so the failure is
        ' reported a second time with the command text and the function returns False.
        Select Case RTN_COUNT
            Case Is > 0
                RTN = True
            ' -4 is the procedure's code for an article that still has comments.
            Case -4
                MsgBox("덧글이 있는 게시물은 삭제할 수 없습니다..", MsgBoxStyle.Exclamation)
            Case Else
                ErrorReports(Me.Text, cmdSQL.CommandText, RTN_COUNT)
                Exit Function
        End Select

        Return RTN

    End Function

    Private Sub fnlViewArticle()
        Dim frm As frmAcademyBoardView

        If lvList.SelectedItems.Count = 0 Then
            MsgBox("게시물을 먼저 선택하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The view dialog needs the same password check as edit and delete when the row is secret.
        If Not fnPasswordConfirm() Then Exit Sub

        Try
            frm = New frmAcademyBoardView(lvList.SelectedItems(0).Tag)
            ' The list is reloaded only when the view dialog returns OK.
            If frm.ShowDialog = DialogResult.OK Then
                Call lfnUpdateInfo(Me.lvList)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Assumes a row is selected; every caller checks SelectedItems.Count before calling. Rows that
    ''' are not secret pass without a prompt.
    ''' </summary>
    Private Function fnPasswordConfirm() As Boolean
        If lvList.SelectedItems(0).ImageIndex = 3 Then
            Try
                ' The password form is given the article index, so it checks the password against
                ' that article.
                Dim frm As New frmPasswordConfirm(lvList.SelectedItems(0).Tag)
                If frm.ShowDialog = DialogResult.OK Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As Exception
                ' After an error the Try block ends without a Return, so the function gives its
                ' default False and the action is not carried out.
                ErrorReports(Me.Text, ex)
            End Try
        Else
            Return True
        End If
    End Function

End Class
