' Loads subjects from a stored procedure into a tree under one fixed root node, grouping rows by
' their g_Name value, and turns each node selection into an array of subject names for a host to
' read. On load, RefreshTreeView adds the root and calls UpdateSubjectList on the control's own
' tree view. AfterSelect fills _selectSubject and _Subject and then raises UpdateSubject. The
' connection and command are fields shared by every load, so the connection is opened and closed
' around each query. Double-clicking a leaf opens an edit dialog and, on OK, clears and rebuilds
' the tree.
Imports System.Data.SqlClient
Imports NControlLibrary

Public Class ucSubjectTop
    Inherits UserControl

    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    Dim SubjectName As String = ""

    ''' <summary>
    ''' Read by UpdateSubjectList: when true the whole tree is expanded after loading, so it must be
    ''' set through AllExpand before the control loads.
    ''' </summary>
    Public _expand As Boolean
    Public _selectSubject() As String
    Public _Subject As String = "전체 수강 과목"
    Public Event UpdateSubject(ByVal sender As Object, ByVal e As EventArgs)

    Public Property AllExpand() As Boolean
        Get
            Return _expand
        End Get
        Set(ByVal value As Boolean)
            _expand = value
        End Set
    End Property

    Private Sub ucSubject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshTreeView()
    End Sub

    ''' <summary>
    ''' The root is added first because UpdateSubjectList attaches every group and subject under
    ''' Nodes(0).
    ''' </summary>
    Private Sub RefreshTreeView()
        Try
            ' root node
            tvSubject.Nodes.Add(New TreeNode("전체 수강 과목", 3, 3))

            UpdateSubjectList(tvSubject)
            If tvSubject.GetNodeCount(True) > 0 Then
                ' Selecting the root fires AfterSelect, which fills _selectSubject before any host
                ' reads it.
                tvSubject.SelectedNode = tvSubject.Nodes(0)
            Else
                ReDim _selectSubject(0)
                _selectSubject(0) = New String("")
            End If
            tvSubject.Scrollable = True
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub UpdateSubjectList(ByVal _Tree As TreeView)

        Try

            _Tree.BeginUpdate()
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            ' Only the user-specific procedure takes @UserID; the parameters are cleared first
            ' because cmdSQL is a field reused across reloads.
            If VAR_IS_ALLSUBJECT Then
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_GET_SUBJECT_LIST_A"
            Else
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_GET_SUBJECT_LIST_B"

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                End With
            End If

            dr = cmdSQL.ExecuteReader


            ' Grouping relies on rows arriving ordered by g_Name: a group node is created whenever
            ' g_Name differs from the previous row, and parent_idx tracks that group's index among
            ' the root's children.
            Dim old_pname As String = ""
            Dim parent_idx As Integer = -1
            Dim node As New TreeNode
            If dr.HasRows Then
                While dr.Read

                    node = New TreeNode

                    node.Text = dr("Subject").ToString
                    ' Tag becomes the tooltip text shown when this leaf is selected, with the
                    ' price formatted by NPass.FormatComma.
                    node.Tag = dr("Subject").ToString & " / " & dr("Class").ToString & " / " & dr("Teacher").ToString & " / " & NPass.FormatComma(dr("Price").ToString) & "원"
                    node.ImageIndex = 2
                    node.SelectedImageIndex = 2

                    ' 부모가 같을때
                    If old_pname = dr("g_Name").ToString Then
                        ' Rows with an empty g_Name, before any named group, go straight under the
                        ' root, yet parent_idx still advances to match the root's child count.
                        ' Example: two such rows give leaves at indices 0 and 1; a following row
                        ' with g_Name "A" creates a group at index 2 and parent_idx becomes 2.
                        If old_pname = "" Then
                            parent_idx = parent_idx + 1
                            _Tree.Nodes.Item(0).Nodes.Add(node)
                        Else
                            _Tree.Nodes.Item(0).Nodes.Item(parent_idx).Nodes.Add(node)
                        End If
                    Else
                        parent_idx = parent_idx + 1
                        _Tree.Nodes.Item(0).Nodes.Add(dr("g_Name").ToString).Nodes.Add(node)
                        old_pname = dr("g_Name").ToString
                    End If
                End While
            End If

            If _expand = True Then _Tree.ExpandAll()

            dr.Close()

        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Runs even when the query throws, so the tree leaves update mode, the connection
            ' closes and the cursor resets.
            _Tree.EndUpdate()
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tbSubject_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvSubject.AfterSelect

        ' Cleared first so that only a leaf selection leaves a tooltip.
        ToolTip1.SetToolTip(tvSubject, "")

        Try
            If e.Node.Text = "전체 수강 과목" Then
                SubjectName = ""
                If IS_ADMIN_USER Then
                    '사용자 전체 허용
                    ReDim _selectSubject(0)
                    _selectSubject(0) = e.Node.Text
                    e.Node.Expand()
                Else
                    'root node 클릭시, 자식노드들중 선생님 별로  하나하나의 노드 배열로 설정
                    Dim i As Integer = 0
                    ' Each ungrouped leaf counts one slot and each group counts its descendants.
                    ' Because ReDim takes the upper bound, the array gets one extra element.
                    ' Example: a group of three plus one leaf gives i = 4, length 5, indices 0 to
                    ' 3 filled and index 4 left "".
                    For Each v As TreeNode In e.Node.Nodes
                        If v.GetNodeCount(True) = 0 Then
                            i = i + 1
                        Else
                            i = i + v.GetNodeCount(True)
                        End If
                    Next

                    ReDim _selectSubject(i)
                    For i = 0 To _selectSubject.Length - 1
                        _selectSubject(i) = ""
                    Next

                    i = 0
                    For Each v As TreeNode In e.Node.Nodes
                        If v.GetNodeCount(True) > 0 Then
                            For Each k As TreeNode In v.Nodes
                                _selectSubject(i) = k.Text
                                i = i + 1
                            Next
                        Else
                            _selectSubject(i) = v.Text
                            i = i + 1
                        End If
                    Next
                    e.Node.Expand()
                End If

            ElseIf e.Node.GetNodeCount(True) = 0 Then
                ' Only a leaf sets SubjectName, which is what lets the double-click edit proceed;
                ' root and group selections clear it.
                SubjectName = e.Node.Text
                'root node하위의 선생님 밑의 node 들 클릭시
                ReDim _selectSubject(0)
                _selectSubject(0) = e.Node.Text
                ToolTip1.SetToolTip(tvSubject, e.Node.Tag)

            ElseIf e.Node.GetNodeCount(True) > 0 Then
                SubjectName = ""
                '선생님을 클릭시 change to string array
                ReDim _selectSubject(e.Node.GetNodeCount(True) - 1)
                Dim i As Integer = 0
                For Each C As TreeNode In e.Node.Nodes
                    _selectSubject(i) = New String(C.Text)
                    i = i + 1
                Next
                e.Node.Expand()

            End If
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        ' Placed after the Try, so the host is notified even if building the array failed.
        _Subject = e.Node.Text
        RaiseEvent UpdateSubject(sender, e)

    End Sub

    Private Sub tvSubject_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvSubject.DoubleClick
        ' Editing is blocked when the level is below 5 and subject modification isn't permitted,
        ' or when the last selection wasn't a leaf.
        If PERMIT_LEVEL < 5 And PERMIT_SUBJECTMODIFY = False Then Exit Sub
        If SubjectName.Length = 0 Then Exit Sub

        '과목 수정 창
        Try
            Using subjectadd As New frmSubjectAdd2
                subjectadd.ActionCode = 1
                subjectadd.SubjectName = SubjectName
                If subjectadd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    '과목 재정렬
                    tvSubject.Nodes.Clear()
                    Call RefreshTreeView()
                End If
            End Using
        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try


    End Sub
End Class
