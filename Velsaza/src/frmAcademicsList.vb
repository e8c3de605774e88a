Imports System.Data.SqlClient

''' <summary>
''' The plain list windows of the academy-work, student-work and study menus (schedules, work log,
''' adverts, events, counselling, lesson plans, scores, books, prizes ...), on the list window base:
''' a keyword box, an optional date range, and add/modify/remove buttons for the windows that edit.
''' A derived window gives the query: its first column is the row key (kept in the item's Tag with
''' the row), the others are shown under their names. @Keyword ("%text%"), @StartDate and @EndDate
''' (the day after the last date) and @UserID (the logged-in user) are passed to the query. A window whose rows belong to a student
''' carries the student number in a column named Code; double-clicking such a row without an edit
''' opens the student.
''' </summary>
Public Class frmAcademicsList
    Inherits frmAnParentMdiChilde

    Protected ListSQL As String = ""
    ''' <summary>Removes one row; @Idx is the key of the selected row. Empty: no remove button.</summary>
    Protected DeleteSQL As String = ""
    Protected UseDates As Boolean = False
    Protected Editable As Boolean = False

    Friend WithEvents txtKeyword As New TextBox
    Friend WithEvents dtpStart As New DateTimePicker
    Friend WithEvents dtpEnd As New DateTimePicker
    Friend WithEvents btnSearch As New Button
    Friend WithEvents btnAdd As New ValreTra.NControlButtons
    Friend WithEvents btnModify As New ValreTra.NControlButtons
    Friend WithEvents btnDelete As New ValreTra.NControlButtons
    Friend lblCount As New Label
    ''' <summary>The rows of the last query.</summary>
    Friend ListTable As DataTable

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>Places the option box's controls and the edit buttons; derived windows call it in New.</summary>
    Protected Sub Setup(ByVal sTitle As String, ByVal sSQL As String, ByVal bDates As Boolean, ByVal bEditable As Boolean, ByVal sDeleteSQL As String)
        Text = sTitle : ListSQL = sSQL : UseDates = bDates : Editable = bEditable : DeleteSQL = sDeleteSQL
        lvList.CheckBoxes = False
        Dim lbl As New Label
        lbl.Text = "검색어" : lbl.Location = New Point(12, 20) : lbl.AutoSize = True
        txtKeyword.Location = New Point(60, 16) : txtKeyword.Size = New Size(150, 21)
        grpOption.Controls.Add(lbl) : grpOption.Controls.Add(txtKeyword)
        Dim x As Integer = 220
        If UseDates Then
            dtpStart.Format = DateTimePickerFormat.Short : dtpEnd.Format = DateTimePickerFormat.Short
            dtpStart.Value = New Date(Today.Year, Today.Month, 1)
            dtpEnd.Value = dtpStart.Value.AddMonths(1).AddDays(-1)
            dtpStart.Location = New Point(x, 16) : dtpStart.Size = New Size(110, 21)
            dtpEnd.Location = New Point(x + 116, 16) : dtpEnd.Size = New Size(110, 21)
            grpOption.Controls.Add(dtpStart) : grpOption.Controls.Add(dtpEnd)
            x += 236
        End If
        btnSearch.Text = "검색" : btnSearch.Location = New Point(x, 15) : btnSearch.Size = New Size(60, 23)
        lblCount.Location = New Point(x + 70, 20) : lblCount.AutoSize = True
        grpOption.Controls.Add(btnSearch) : grpOption.Controls.Add(lblCount)
        x = 72
        For Each b As ValreTra.NControlButtons In New ValreTra.NControlButtons() {btnAdd, btnModify, btnDelete}
            b.ButtonStyle = 1 : b.Size = New Size(56, 44) : b.Location = New Point(x, 8)
            x += 64
        Next
        btnAdd.ButtonText = "추가" : btnModify.ButtonText = "수정" : btnDelete.ButtonText = "삭제"
        If Editable Then pnlToolbar.Controls.Add(btnAdd) : pnlToolbar.Controls.Add(btnModify)
        If DeleteSQL.Length > 0 Then pnlToolbar.Controls.Add(btnDelete)
    End Sub

    Private Sub frmAcademicsList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Text)
        UpdateList()
    End Sub

    ''' <summary>Runs the query with the options and fills the list.</summary>
    Public Overridable Sub UpdateList()
        ShowTable(fnMemberTable(ListSQL, "@Keyword", "%" & txtKeyword.Text.Trim & "%", _
                                "@StartDate", dtpStart.Value.Date, "@EndDate", dtpEnd.Value.Date.AddDays(1), _
                                "@UserID", VARS.LOGIN_USER_ID))
    End Sub

    ''' <summary>Fills the list from a table whose first column is the key.</summary>
    Protected Sub ShowTable(ByVal dt As DataTable)
        ListTable = dt
        isListUpdateing = True
        lvList.BeginUpdate()
        lvList.Items.Clear()
        lvList.Columns.Clear()
        For i As Integer = 1 To ListTable.Columns.Count - 1
            lvList.Columns.Add(IIf(ListTable.Columns(i).ColumnName = "Code", "학생번호", ListTable.Columns(i).ColumnName), 90)
        Next
        For Each r As DataRow In ListTable.Rows
            Dim item As New ListViewItem(CellText(r(1)))
            For i As Integer = 2 To ListTable.Columns.Count - 1
                item.SubItems.Add(CellText(r(i)))
            Next
            item.Tag = r
            For i As Integer = 1 To ListTable.Columns.Count - 1
                lvList.Columns(i - 1).Width = Math.Min(320, Math.Max(lvList.Columns(i - 1).Width, item.SubItems(i - 1).Text.Length * 9 + 16))
            Next
            lvList.Items.Add(item)
        Next
        lvList.EndUpdate()
        isListUpdateing = False
        lblCount.Text = "총 " & lvList.Items.Count & "건"
    End Sub

    ''' <summary>Dates as yyyy-MM-dd (with the time when there is one), yes/no as O, amounts with commas.</summary>
    Public Shared Function CellText(ByVal v As Object) As String
        If IsDBNull(v) OrElse v Is Nothing Then Return ""
        If TypeOf v Is Date Then
            Dim d As Date = CDate(v)
            Return IIf(d.TimeOfDay = TimeSpan.Zero, d.ToString("yyyy-MM-dd"), d.ToString("yyyy-MM-dd HH:mm"))
        End If
        If TypeOf v Is Boolean Then Return IIf(CBool(v), "O", "")
        If TypeOf v Is Decimal Or TypeOf v Is Double Then Return CDbl(v).ToString("#,##0.##")
        Return v.ToString
    End Function

    ''' <summary>The row of the selected item, or Nothing (with a message when sWhat is given).</summary>
    Protected Function SelectedRow(ByVal sWhat As String) As DataRow
        If lvList.SelectedItems.Count = 0 Then
            If sWhat.Length > 0 Then MsgBox(sWhat & "을(를) 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        Return CType(lvList.SelectedItems(0).Tag, DataRow)
    End Function

    ''' <summary>Adds a row (True: the list is read again).</summary>
    Protected Overridable Function AddRow() As Boolean
        Return False
    End Function

    ''' <summary>Changes the selected row (True: the list is read again).</summary>
    Protected Overridable Function ModifyRow(ByVal r As DataRow) As Boolean
        Return False
    End Function

    ''' <summary>Removes the selected row (True: removed).</summary>
    Protected Overridable Function DeleteRow(ByVal r As DataRow) As Boolean
        Return fnMemberExec(DeleteSQL, "@Idx", r(0)) > 0
    End Function

    ''' <summary>Opens a settings-style editor on row idx (0 adds).</summary>
    Protected Function EditWith(ByVal frm As frmConfigItemAdd, ByVal idx As Integer) As Boolean
        frm.Idx = idx
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>Asks for a student (frmDuplicateName); empty when cancelled.</summary>
    Protected Function PickMember() As String
        Dim frm As New frmDuplicateName
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Return frm.MemberCode
        Return ""
    End Function

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click, btnRefresh.Click
        UpdateList()
    End Sub

    Private Sub txtKeyword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeyword.KeyDown
        If e.KeyCode = Keys.Enter Then UpdateList() : e.SuppressKeyPress = True
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If AddRow() Then UpdateList()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Dim r As DataRow = SelectedRow("수정할 항목")
        If r Is Nothing Then Exit Sub
        Try
            If ModifyRow(r) Then UpdateList()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        Dim r As DataRow = SelectedRow("")
        If r Is Nothing Then Exit Sub
        If Editable Then
            btnModify_Click(sender, e)
        ElseIf r.Table.Columns.Contains("Code") Then
            sbMemberDetailView(Me.MdiParent, r("Code").ToString)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim r As DataRow = SelectedRow("삭제할 항목")
        If r Is Nothing Then Exit Sub
        If MsgBox("선택한 항목(" & lvList.SelectedItems(0).Text & ")을 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        If DeleteRow(r) Then
            fnAddWorking(Text & " 삭제(" & lvList.SelectedItems(0).Text & ")")
            UpdateList()
        End If
    End Sub
End Class
