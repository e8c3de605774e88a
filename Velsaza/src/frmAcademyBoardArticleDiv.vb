''' <summary>
''' Maintains the list of board article headers (말머리) in lvList through stored procedures. On load
''' and after every successful add, modify or delete, lfnUpdateInfo clears the list and refills it,
''' tagging each item with its ArticleHeaderIdx. Add and modify both go through
''' lfnInsertBoardArticleDiv: add sends index 0, and modify sends the selected item's Tag. Each
''' database method opens the shared strConn, resets the shared cmdSQL's parameters, and closes the
''' connection in Finally, so the calls never overlap.
''' </summary>
Public Class frmAcademyBoardArticleDiv
    Inherits frmAnParentShowDialog

    Private intIdx As Integer = 0

#Region " Windows Form 디자이너에서 생성한 코드 "

    Public Sub New()
        MyBase.New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Call lfnUpdateInfo()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            ' The input box starts empty, and index 0 is passed so the insert procedure receives
            ' no existing header to update.
            Dim frm As New frmInputBox("말머리", "", False, 20)
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                If lfnInsertBoardArticleDiv(0, frm.GetMessage) Then Call lfnUpdateInfo()
            End If
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Me.lvList.SelectedItems.Count = 0 Then
            MsgBox("수정할 말머리를 선택하세요", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The dialog is prefilled with the selected header's current text; SubItems(0) is the
        ' item's own text.
        Dim frm As New frmInputBox("말머리", Me.lvList.SelectedItems(0).SubItems(0).Text, False, 20)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Tag holds the ArticleHeaderIdx stored by lfnUpdateInfo, so a header loaded with
            ' index 7 sends 7 and the same procedure updates that row.
            If lfnInsertBoardArticleDiv(CInt(Me.lvList.SelectedItems(0).Tag), frm.GetMessage) Then Call lfnUpdateInfo()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Me.lvList.SelectedItems.Count = 0 Then
            MsgBox("삭제할 말머리를 선택하세요", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The delete runs as soon as the button is clicked, and the list is reloaded only when the
        ' procedure reports success.
        If lfnDeleteBoardArticleDiv(CInt(Me.lvList.SelectedItems(0).Tag)) Then
            Call COMMONFUNCTION.ShowMsg("말머리가 삭제되었습니다", 2)
            Call lfnUpdateInfo()
        End If
    End Sub

    '리스트를 최신화 한다.
    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The connection is opened here and closed in Finally, so each call leaves strConn
            ' closed for the next method.
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_SELECT_Aca_Board_Article_Header"

                With .Parameters
                    ' cmdSQL is shared, so the parameters left by a previous insert or delete must
                    ' be removed before this parameterless call.
                    .Clear()
                End With

                dr = .ExecuteReader
            End With

            Me.lvList.BeginUpdate()
            ' isListUpdateing stays True from the clear until Finally, so it is also reset when
            ' loading fails.
            Me.isListUpdateing = True : Me.lvList.Items.Clear()

            'Items를 채운다
            If dr.HasRows Then
                While dr.Read
                    With Me.lvList.Items.Add(CStr(dr("HeaderText")), 0)
                        ' This Tag value is what btnModify and btnDelete convert back with CInt.
                        .Tag = dr("ArticleHeaderIdx")
                    End With
                End While
            End If
            dr.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.lvList.EndUpdate()
            Me.isListUpdateing = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    '선택한 말머리 삭제
    Private Function lfnDeleteBoardArticleDiv(ByVal intIdx As Integer) As Boolean
        Dim bolResult As Boolean = False
        Dim intResult As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_DELETE_Aca_Board_Article_Header"

                With .Parameters
                    .Clear()
                    .Add("@ArticleHeaderIdx", SqlDbType.Int).Value = intIdx
                End With

                ' If the call throws, intResult keeps its initial 0, so the function returns False
                ' after only the exception report.
                intResult = CInt(.ExecuteScalar)
            End With
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The scalar result is mapped as follows: 1 returns True, 0 returns False silently, and -1
        ' returns False and reports the procedure name with the code.
        Select Case intResult
            Case Is > 0
                bolResult = True
            Case 0
            Case Else
                Call COMMONFUNCTION.ErrorReports(Me.Text, cmdSQL.CommandText, CStr(intResult))
        End Select

        Return bolResult
    End Function

    'DB에 말머리 insert, update시킴
    Private Function lfnInsertBoardArticleDiv(ByVal intIdx As Integer, ByVal strDivText As String) As Boolean
        Dim bolResult As Boolean = False
        Dim intResult As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                ' This one procedure handles both insert (index 0) and update (existing index),
                ' telling them apart by @ArticleHeaderIdx.
                .CommandText = "SP_INSERT_Aca_Board_Article_Header"

                With .Parameters
                    .Clear()
                    .Add("@ArticleHeaderIdx", SqlDbType.Int).Value = intIdx
                    .Add("@HeaderText", SqlDbType.VarChar).Value = strDivText
                End With

                ' As with delete, an exception leaves intResult at 0.
                intResult = CInt(.ExecuteScalar)
            End With
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' The same mapping as for delete applies: a positive result means success, 0 fails
        ' quietly, and a negative result is also reported.
        Select Case intResult
            Case Is > 0
                bolResult = True
            Case 0
            Case Else
                Call COMMONFUNCTION.ErrorReports(Me.Text, cmdSQL.CommandText, CStr(intResult))
        End Select

        Return bolResult
    End Function
End Class
