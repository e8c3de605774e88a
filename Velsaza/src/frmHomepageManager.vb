''' <summary>
''' 홈페이지 관리: the academy homepage's box (Homepage_Message) for one month or year – messages students and
''' parents sent (받은쪽지), notes the academy sent (보낸쪽지) and the academy's posts (게시글).
''' </summary>
Public Class frmHomepageManager

    ''' <summary>
    ''' InitializeComponent must run here, or every designer control field stays Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmHomepageManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)
        For Each c As String In New String() {"구분", "보낸이", "연락처", "제목", "내용"}
            ' The 내용 column is 360 pixels wide and every other column is 100.
            lvSubjectCounsel.Columns.Add(c, IIf(c = "내용", 360, 100))
        Next
        dtpRegdate.Value = Today
        UpdateList()
    End Sub

    Private Sub UpdateList()
        ' Yearly view spans January 1 up to, but not including, the next January 1. Monthly view
        ' spans the 1st of the month up to the 1st of the next. For example, day 15 of month 3
        ' gives day 1 of month 3 through day 1 of month 4.
        Dim dStart As Date = IIf(chkYearlyViewTF1.Checked, New Date(dtpRegdate.Value.Year, 1, 1), New Date(dtpRegdate.Value.Year, dtpRegdate.Value.Month, 1))
        Dim dEnd As Date = IIf(chkYearlyViewTF1.Checked, dStart.AddYears(1), dStart.AddMonths(1))
        ' BeginUpdate/EndUpdate hold off redrawing while the list is cleared and refilled, so it
        ' repaints once.
        lvSubjectCounsel.BeginUpdate()
        lvSubjectCounsel.Items.Clear()
        ' Rows come back newest first, which is the order ucPrev_Click steps through.
        For Each r As DataRow In fnMemberTable("SELECT Idx, RegDate, MsgDiv, SenderName, Phone, Title, Contents, Code FROM Homepage_Message " & _
                                               "WHERE RegDate>=@Start AND RegDate<@End ORDER BY RegDate DESC", "@Start", dStart, "@End", dEnd).Rows
            Dim item As New ListViewItem(CDate(r("RegDate")).ToString("yyyy-MM-dd HH:mm"))
            ' SubItems index 0 is the date text, so MsgDiv lands at 1, SenderName at 2, Phone at
            ' 3, Title at 4 and Contents at 5; RemoveRows and ucPrev_Click depend on these
            ' positions.
            For Each c As String In New String() {"MsgDiv", "SenderName", "Phone", "Title", "Contents"}
                item.SubItems.Add(r(c).ToString)
            Next
            ' The whole DataRow is kept in Tag so the handlers can read Idx and Code without
            ' querying again.
            item.Tag = r
            lvSubjectCounsel.Items.Add(item)
        Next
        lvSubjectCounsel.EndUpdate()
        StatusBarPanel1.Text = "총 " & lvSubjectCounsel.Items.Count & "건"
    End Sub

    ''' <summary>The row of the selected message (with a message when none).</summary>
    Private Function SelectedRow() As DataRow
        ' Callers must check for Nothing, because the warning has already been shown here.
        If lvSubjectCounsel.SelectedItems.Count = 0 Then MsgBox("항목을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return Nothing
        Return CType(lvSubjectCounsel.SelectedItems(0).Tag, DataRow)
    End Function

    ''' <summary>The rows checked (else the selected one) whose kind is one of sKinds.</summary>
    Private Sub RemoveRows(ByVal sWhat As String, ByVal ParamArray sKinds() As String)
        Dim items As New List(Of ListViewItem)
        ' Checked items take precedence over the selection; a selected but unchecked row is
        ' ignored whenever anything is checked.
        For Each item As ListViewItem In IIf(lvSubjectCounsel.CheckedItems.Count > 0, lvSubjectCounsel.CheckedItems, lvSubjectCounsel.SelectedItems)
            ' Only rows whose MsgDiv matches one of sKinds are kept. For example, a checked 게시글
            ' row is silently skipped by message removal.
            If Array.IndexOf(sKinds, item.SubItems(1).Text) >= 0 Then items.Add(item)
        Next
        If items.Count = 0 Then MsgBox("삭제할 " & sWhat & "을(를) 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' The count shown is after filtering, so it can be smaller than the number of rows
        ' checked.
        If MsgBox(sWhat & " " & items.Count & "건을 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        For Each item As ListViewItem In items
            ' Each row is deleted by its own statement keyed on Idx.
            fnMemberExec("DELETE FROM Homepage_Message WHERE Idx=@Idx", "@Idx", CType(item.Tag, DataRow)("Idx"))
        Next
        fnAddWorking("홈페이지 " & sWhat & " 삭제(" & items.Count & "건)")
        UpdateList()
    End Sub

    ''' <summary>Writes a note to a student (sKind 보낸쪽지) or a post (게시글).</summary>
    Private Sub WriteRow(ByVal sKind As String, ByVal sCode As String)
        ' Only Title and Contents are edited in the dialog; the remaining columns are fixed values
        ' set below.
        Dim frm As New frmConfigItemAdd(sKind, "Homepage_Message", "Idx", "Title;제목;T;1", "Contents;내용;T;1")
        ' Posts get an empty Code, which ucDetail_Click and ucPhoneCall_Click treat as not
        ' belonging to a student.
        frm.FixedValues("MsgDiv") = sKind : frm.FixedValues("Code") = sCode
        frm.FixedValues("SenderName") = VARS.LOGIN_USER_NAME : frm.FixedValues("RegDate") = Now
        ' The list reloads only when the dialog returns OK.
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateList()
    End Sub

    Private Sub ucMessageWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMessageWrite.Click
        Dim frm As New frmDuplicateName
        Dim r As DataRow = If(lvSubjectCounsel.SelectedItems.Count > 0, lvSubjectCounsel.SelectedItems(0).Tag, Nothing)
        ' If the selected row carries a member code, the note goes straight to that member.
        ' Otherwise frmDuplicateName picks one, and cancelling it writes nothing.
        If r IsNot Nothing AndAlso r("Code").ToString.Length > 0 Then
            WriteRow("보낸쪽지", r("Code").ToString)
        ElseIf frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            WriteRow("보낸쪽지", frm.MemberCode)
        End If
    End Sub

    Private Sub ucBoardWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucBoardWrite.Click
        WriteRow("게시글", "")
    End Sub

    Private Sub ucMessageRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMessageRemove.Click
        ' Message removal covers both received and sent notes.
        RemoveRows("쪽지", "받은쪽지", "보낸쪽지")
    End Sub

    Private Sub ucBoardRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucBoardRemove.Click
        RemoveRows("게시글", "게시글")
    End Sub

    Private Sub ucDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucDetail.Click, lvSubjectCounsel.DoubleClick
        Dim r As DataRow = SelectedRow()
        If r Is Nothing Then Exit Sub
        If r("Code").ToString.Length = 0 Then MsgBox("수강생이 아닌 항목입니다.", MsgBoxStyle.Exclamation) : Exit Sub
        sbMemberDetailView(Me.MdiParent, r("Code").ToString)
    End Sub

    Private Sub ucSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucSMS.Click
        Dim r As DataRow = SelectedRow()
        If r Is Nothing Then Exit Sub
        ' Unlike detail view and phone call, this runs even when Code is empty, passing the row's
        ' sender name and phone.
        SMSSEND.SendMemberCodeSms(r("Code").ToString, r("SenderName").ToString, r("Phone").ToString, Nothing, Me.Text)
    End Sub

    Private Sub ucPhoneCall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPhoneCall.Click
        Dim r As DataRow = SelectedRow()
        If r Is Nothing Then Exit Sub
        If r("Code").ToString.Length = 0 Then MsgBox("수강생이 아닌 항목입니다.", MsgBoxStyle.Exclamation) : Exit Sub
        Dim frm As New frmPhoneCall
        frm.s_MemberCode = r("Code").ToString
        frm.Owner = Me.MdiParent
        frm.ShowDialog()
    End Sub

    ''' <summary>이전/다음: the message above or below the selected one.</summary>
    Private Sub ucPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucPrev.Click, ucNext.Click
        If lvSubjectCounsel.Items.Count = 0 Then Exit Sub
        Dim i As Integer = If(lvSubjectCounsel.SelectedIndices.Count > 0, lvSubjectCounsel.SelectedIndices(0), -1)
        ' The new index is clamped to the list. With no selection (i = -1), Next gives 0 and Prev
        ' gives -2, which clamps to 0. Next on the last row stays on the last row.
        i = Math.Max(0, Math.Min(lvSubjectCounsel.Items.Count - 1, i + IIf(sender Is ucNext, 1, -1)))
        lvSubjectCounsel.SelectedItems.Clear()
        lvSubjectCounsel.Items(i).Selected = True
        lvSubjectCounsel.Items(i).EnsureVisible()
        ' SubItems(4) is the Title column.
        StatusBarPanel2.Text = lvSubjectCounsel.Items(i).SubItems(4).Text
    End Sub

    Private Sub btnDatePrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatePrev.Click, btnDateNext.Click
        Dim n As Integer = IIf(sender Is btnDateNext, 1, -1)
        ' Changing the value raises dtpRegdate.ValueChanged, and ucRefresh_Click then reloads the
        ' list. AddMonths may move the day, but UpdateList only uses the year and month.
        dtpRegdate.Value = IIf(chkYearlyViewTF1.Checked, dtpRegdate.Value.AddYears(n), dtpRegdate.Value.AddMonths(n))
    End Sub

    Private Sub ucRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucRefresh.Click, dtpRegdate.ValueChanged, chkYearlyViewTF1.CheckedChanged
        ' Value and checkbox changes reload the list only while the form is visible.
        If Visible Then UpdateList()
    End Sub

    Private Sub ucClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
End Class
