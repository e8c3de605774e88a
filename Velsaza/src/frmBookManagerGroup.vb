''' <summary>
''' Shows the book groups returned by SP_SELECT_Book_Group in a ListView and lets the user add,
''' modify or delete them. Every path that changes data ends in lfnUpdateList. That method refills
''' dtDataTable, rebuilds the items with each BookGroupIdx in Tag, and reselects the row whose key
''' matches intCurrentIdx. Add and Modify refresh only when frmBookManagerGroupReg returns OK, and
''' Delete refreshes only when the procedure reports success.
''' </summary>
Public Class frmBookManagerGroup
    Inherits Velsaza.frmAnParentMdiChilde
    '사용변수
    Dim dtDataTable As New DataTable
    '수정전 선택 인덱스 
    Dim intCurrentIdx As Integer = -1

#Region "폼 로드"
    ''' <summary>
    ''' Also handles btnRefresh, so the first load and a manual refresh use the same
    ''' reload-and-reselect path.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load, btnRefresh.Click
        lfnUpdateList(Me.lvList, Me.intCurrentIdx)
    End Sub
#End Region

#Region "list 선택"
    Private Sub lvList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvList.SelectedIndexChanged

        ' When the selection is cleared, this event fires with no items; leaving early keeps the
        ' last remembered key.
        If Me.lvList.SelectedItems.Count = 0 Then Exit Sub
        ' Stores the group key from Tag rather than the list position, so the same group can be
        ' found again after the list is rebuilt.
        intCurrentIdx = CType(lvList.SelectedItems(0).Tag, Integer)

    End Sub
#End Region

#Region "등록"
    Private Sub btnUserAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        '입력 모달 창
        Dim openform As New frmBookManagerGroupReg(0)

        If openform.ShowDialog = Windows.Forms.DialogResult.OK Then
            lfnUpdateList(lvList, Me.intCurrentIdx)
        End If

    End Sub
#End Region

#Region "수정"
    Private Sub btnUserModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If Not DF.fnValidListSelect(Me.lvList, DF.ValidListItem.SelectedItemsCount) Then
            Exit Sub
        End If

        ' Passes the selected group's key, where Add passes 0.
        Dim openform As New frmBookManagerGroupReg(CInt(lvList.SelectedItems(0).Tag))

        If openform.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            lfnUpdateList(Me.lvList, intCurrentIdx)
        End If
    End Sub
#End Region

#Region "삭제"

    Private Sub btnUserDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If Not DF.fnValidListSelect(Me.lvList, DF.ValidListItem.SelectedItemsCount) Then
            Exit Sub
        End If

        ' If the user declines the confirmation, nothing is deleted and the list is not refreshed.
        If Not COMMONFUNCTION.fnMessageBox(COMMONFUNCTION.MessageType.MsgQuestionDelete, "삭제후 복구는 불가능합니다.") Then Exit Sub

        If lfnDeleteBookGroup(CInt(lvList.SelectedItems(0).Tag)) Then
            lfnUpdateList(Me.lvList, intCurrentIdx)

            COMMONFUNCTION.fnMessageBox(COMMONFUNCTION.MessageType.MsgCompliteDelete, "")

        End If

    End Sub
#End Region

#Region "메뉴 선택"
    '전체선택
    Private Sub cmSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click
        ' The flag is raised for the whole loop and lowered after it, in the same way
        ' lfnUpdateList wraps its rebuild.
        isListUpdateing = True
        Dim l As ListViewItem

        For Each l In Me.lvList.Items
            l.Checked = True
        Next
        isListUpdateing = False
    End Sub
    '전체선택해제
    Private Sub cmUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmUnselectAll.Click
        isListUpdateing = True
        Dim l As ListViewItem

        For Each l In Me.lvList.Items
            l.Checked = False
        Next
        isListUpdateing = False

    End Sub
    '선택반전
    Private Sub cmInvertAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmInvertAll.Click
        isListUpdateing = True
        Dim l As ListViewItem


        For Each l In Me.lvList.Items
            l.Checked = Not l.Checked
        Next
        isListUpdateing = False
    End Sub

#End Region

#Region "사용자 정의 메소드"

    '_____________________________________________________________
    '그룹 리스트
    '_____________________________________________________________ 
    Private Sub lfnUpdateList(ByVal lvListItem As System.Windows.Forms.ListView, ByVal intSelectedIdx As Integer)

        Dim intSelectedItemIdx As Integer = -1

        Me.Cursor = Cursors.WaitCursor
        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SELECT_Book_Group"
            cmdSQL.Parameters.Clear()
            da.SelectCommand = cmdSQL

            ' Clearing before Fill stops rows from an earlier load from piling up. If the
            ' connection fails before Fill runs, the table stays empty and the block below builds
            ' an empty list.
            Me.dtDataTable.Clear()
            strConn.Open()
            da.Fill(Me.dtDataTable)

        Catch exError As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, exError)
        Finally
            Me.Cursor = Cursors.Default
            ' Runs even after an error, so the shared connection is never left open for the next
            ' call.
            strConn.Close()
        End Try


        Try

            Me.Cursor = Cursors.WaitCursor

            ' BeginUpdate and EndUpdate hold back repainting while every item is added again.
            lvListItem.BeginUpdate()

            '___________________________________________________________________________
            isListUpdateing = True
            lvListItem.Items.Clear()
            If Me.dtDataTable.Rows.Count > 0 Then

                Dim drDataRow As DataRow
                For Each drDataRow In Me.dtDataTable.Rows
                    With lvListItem.Items.Add(CType(drDataRow("BookGroup"), String), 0)
                        .UseItemStyleForSubItems = False
                        .Tag = drDataRow("BookGroupIdx")

                        ' Example: if intSelectedIdx is 7 and the third row has BookGroupIdx 7,
                        ' intSelectedItemIdx becomes 2. With the starting value -1, no row
                        ' matches.
                        If drDataRow("BookGroupIdx") = intSelectedIdx Then
                            intSelectedItemIdx = .Index
                        End If

                    End With
                Next
            End If
            isListUpdateing = False

            lvListItem.EndUpdate()


            ' Selecting the row raises SelectedIndexChanged, which stores the same key again;
            ' EnsureVisible scrolls the row into view.
            If intSelectedItemIdx >= 0 Then
                lvListItem.Items(intSelectedItemIdx).Selected = True
                lvListItem.Items(intSelectedItemIdx).EnsureVisible()
            End If

        Catch exError As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, exError)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the procedure runs without an exception and returns a scalar of zero
    ''' or more.
    ''' </summary>
    Private Function lfnDeleteBookGroup(ByVal intIdx As Integer) As Boolean

        Dim blnReturnValue As Boolean = False
        Dim intResult As Integer = 0

        Try
            strConn.Open()

            Me.cmdSQL.CommandType = CommandType.StoredProcedure
            Me.cmdSQL.CommandText = "SP_DELETE_Book_Group"
            With Me.cmdSQL.Parameters
                .Clear()

                .Add("@idx", SqlDbType.Int).Value = intIdx
            End With

            ' The first column of the first row the procedure returns is taken as the status code
            ' checked below.
            intResult = CInt(Me.cmdSQL.ExecuteScalar)
        Catch exError As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, exError)
            Return False
        Finally
            strConn.Close()
        End Try

        ' Example: a result of 0 or 3 counts as success. A result of -1 is reported together with
        ' the procedure name and the code, and the function returns False.
        Select Case intResult
            Case Is >= 0
                blnReturnValue = True
            Case Else
                COMMONFUNCTION.fnErrorReports(Me.Text, Me.cmdSQL.CommandText, CStr(intResult))
        End Select

        Return blnReturnValue
    End Function

#End Region

End Class
