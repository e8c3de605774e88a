Imports NControlLibrary

' 수강생 예정 관리: 탭별 목록 (납입 예정, 청구서, 신규, 퇴원, 생일, 장기 결석/지각/조퇴, 납부일별)
Partial Public Class frmMemberInfo2
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' SelectedListView starts as lvMember1, so toolbar handlers that read it before any tab
        ' change still have a list to work on; tabMember_SelectedIndexChanged replaces it later.
        SelectedListView = lvMember1
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' 한 목록을 채운다: 행마다 cols의 칸을 차례로 (금액 칸은 콤마, 날짜 칸은 날짜만).
    ''' </summary>
    Private Sub FillList(ByVal lv As ListView, ByVal strSQL As String, ByVal cols() As String, ByVal ParamArray pa() As Object)
        ' Each call replaces the whole list, and BeginUpdate/EndUpdate hold off repainting while
        ' rows are added. The first name in cols becomes the item text and the rest become
        ' subitems, so cols must follow the ListView's column order. Every caller starts cols with
        ' "Code", which is why the toolbar handlers can read the member code from SubItems(0).
        ' Each name in cols must be a column the query returns, or r(c) throws.
        lv.BeginUpdate()
        lv.Items.Clear()
        For Each r As DataRow In fnMemberTable(strSQL, pa).Rows
            Dim itm As ListViewItem = Nothing
            For Each c As String In cols
                Dim v As Object = r(c)
                Dim s As String
                ' Null becomes an empty cell. The Date test comes before the money test, so a date
                ' value is never comma-formatted.
                If IsDBNull(v) Then
                    s = ""
                ElseIf TypeOf v Is Date Then
                    s = CDate(v).ToShortDateString
                ElseIf c = "Price" Or c = "Uncollect" Or c = "BillPrice" Then
                    s = NPASS.FormatComma(v)
                Else
                    s = v.ToString
                End If
                If itm Is Nothing Then itm = lv.Items.Add(s) Else itm.SubItems.Add(s)
            Next
        Next
        lv.EndUpdate()
        ' This count is overwritten at the end of UpdateMemberListAll with the count of the list
        ' on the visible tab.
        StatusBarPanel1.Text = " " & lv.Items.Count & "명"
    End Sub

    ''' <summary>
    ''' 필터(과목, 과목 그룹, 선생님, 강의실, 등급, 학교)에 맞는 수강 과목의 조건
    ''' </summary>
    Private Function FilterSQL() As String
        Dim s As String = ""
        ' Index 0 adds no condition. Each clause begins with AND and ends with a space, so every
        ' caller puts the result after at least one WHERE condition and before ORDER BY.
        If cboSubjectList.SelectedIndex > 0 Then s &= "AND S.Subject=@Subject "
        If cboSubjectGroup.SelectedIndex > 0 Then s &= "AND S.s_group=@Group "
        If cboTeacher.SelectedIndex > 0 Then s &= "AND S.Teacher=@Teacher "
        If cboClass.SelectedIndex > 0 Then s &= "AND S.Class=@Class "
        If cboLevel.SelectedIndex > 0 Then s &= "AND M.Level=@Level "
        If cboSchool.SelectedIndex > 0 Then s &= "AND M.SchoolName=@School "
        Return s
    End Function

    Private Function Params(ByVal ParamArray extra() As Object) As Object()
        ' All six filter parameters are always supplied, even when FilterSQL used none of them,
        ' and the caller's name/value pairs follow. For example, Params("@Day", 5) yields 14
        ' items. The bill list passes its own pairs directly because it is not filtered.
        Dim pa As New List(Of Object)(New Object() {"@Subject", cboSubjectList.Text, "@Group", cboSubjectGroup.Text, "@Teacher", cboTeacher.Text, _
                                                     "@Class", cboClass.Text, "@Level", cboLevel.Text, "@School", cboSchool.Text})
        pa.AddRange(extra)
        Return pa.ToArray
    End Function

    ''' <summary>
    ''' The trailing "M.EndMemo " text, space included, is what the absence and late/early lists
    ''' replace to add their computed column. Changing that text silently drops those columns.
    ''' </summary>
    Private Const BaseSelect As String = "SELECT M.Code, M.Name, S.Subject, S.Class, S.Teacher, S.Price, S.PayDate, S.RegDate, S.Uncollect, S.PriceNum, " & _
                                         "M.Mobile1, M.Mobile2, M.Email, M.BirthDay, M.EndDate, M.EndReason, M.EndMemo "

    Private Sub UpdateMemberListAll()
        ' The combo boxes and date pickers that call this method raise change events before
        ' FormLoadComplete is set, and this guard keeps those events from running queries.
        If Not FormLoadComplete Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim common() As String = {"Code", "Name", "Subject", "Class", "Teacher", "Price"}
            Dim tail() As String = {"Mobile1", "Mobile2", "Email"}
            Dim strFrom As String = "FROM Member M JOIN Member_Subject S ON M.Code=S.Code "
            ' 납입 예정: 오늘부터 cboOptionDay일 안에 납부일이 오는(지난 것 포함) 과목
            Dim days As Integer = CInt(Val(cboOptionDay.Text))
            FillList(lvMember1, BaseSelect & strFrom & "WHERE S.Status='정상' AND S.PayDate <= @Limit " & _
                     CStr(IIf(chkResetPreDate.Checked, "", "AND S.PayDate >= @Today ")) & FilterSQL() & "ORDER BY S.PayDate, M.Name", _
                     Concat(common, New String() {"PayDate"}, tail, New String() {"Uncollect", "PriceNum"}), Params("@Limit", Now.Date.AddDays(days), "@Today", Now.Date))
            ' 청구서
            FillList(lvMember8, "SELECT M.Code, M.Name, '' AS Subject, '' AS Class, '' AS Teacher, B.BillPrice, B.BillDate, M.Mobile1, M.Mobile2, M.Email, B.RegDate " & _
                     "FROM Member_Bill B JOIN Member M ON B.Code=M.Code WHERE YEAR(B.BillDate)=@Year AND MONTH(B.BillDate)=@Month ORDER BY B.BillDate", _
                     New String() {"Code", "Name", "Subject", "Class", "Teacher", "BillPrice", "BillDate", "Mobile1", "Mobile2", "Email", "RegDate"}, _
                     "@Year", dtpBillDate.Value.Year, "@Month", dtpBillDate.Value.Month)
            ' 월별 신규
            FillList(lvMember3, BaseSelect & strFrom & "WHERE YEAR(M.RegDate)=@Year AND MONTH(M.RegDate)=@Month " & FilterSQL() & "ORDER BY M.RegDate", _
                     Concat(common, New String() {"RegDate"}, tail), Params("@Year", dtpNewDate.Value.Year, "@Month", dtpNewDate.Value.Month))
            ' 월별 퇴원
            FillList(lvMemberEndList, BaseSelect & strFrom & "WHERE M.Status='퇴교' AND YEAR(M.EndDate)=@Year AND MONTH(M.EndDate)=@Month " & _
                     CStr(IIf(cboEndReason.SelectedIndex > 0, "AND M.EndReason = @Reason ", "")) & FilterSQL() & "ORDER BY M.EndDate", _
                     Concat(common, New String() {"RegDate", "EndReason", "EndDate"}, tail), Params("@Year", dtpEndMember.Value.Year, "@Month", dtpEndMember.Value.Month, "@Reason", cboEndReason.Text))
            ' 월별 생일 (BirthDay 'MM/dd')
            FillList(lvMember4, BaseSelect & strFrom & "WHERE S.Status='정상' AND M.BirthDay LIKE @Month " & FilterSQL() & "ORDER BY M.BirthDay", _
                     Concat(common, New String() {"BirthDay"}, tail), Params("@Month", (cboBirthDate.SelectedIndex + 1).ToString("00") & "/%"))
            ' 장기 결석: 최근 2주 출석이 없는 수강생 (마지막 출석일)
            FillList(lvMember2, BaseSelect.Replace("M.EndMemo ", "M.EndMemo, (SELECT MAX(Attend) FROM Attend A WHERE A.Code=M.Code) AS LastAttend ") & strFrom & _
                     "WHERE S.Status='정상' AND NOT EXISTS (SELECT 1 FROM Attend A WHERE A.Code=M.Code AND A.Attend >= @From) " & FilterSQL() & "ORDER BY M.Name", _
                     Concat(common, New String() {"LastAttend"}, tail), Params("@From", Now.Date.AddDays(-14)))
            ' 장기 지각/조퇴: 이번 달 횟수
            For Each pair As Object() In New Object() {New Object() {lvMember6, "지각"}, New Object() {lvMember7, "조퇴"}}
                ' Counts run from the first day of the current month, and "> 1" lists members with
                ' at least two marks. The same subquery appears in SELECT and WHERE and uses the
                ' same @Result and @From values.
                FillList(CType(pair(0), ListView), BaseSelect.Replace("M.EndMemo ", "M.EndMemo, (SELECT COUNT(*) FROM Attend A WHERE A.Code=M.Code AND A.AttendResult=@Result AND A.Attend >= @From) AS Cnt ") & _
                         strFrom & "WHERE S.Status='정상' AND (SELECT COUNT(*) FROM Attend A WHERE A.Code=M.Code AND A.AttendResult=@Result AND A.Attend >= @From) > 1 " & _
                         FilterSQL() & "ORDER BY M.Name", Concat(common, New String() {"Cnt"}, tail), Params("@Result", pair(1), "@From", New Date(Now.Year, Now.Month, 1)))
            Next
            ' 납부일별: 납부일의 날(day)이 cboPayDate인 과목
            FillList(lvMember5, BaseSelect & strFrom & "WHERE S.Status='정상' AND DAY(S.PayDate)=@Day " & FilterSQL() & "ORDER BY M.Name", _
                     New String() {"Code", "Name", "PayDate", "Subject", "Class", "Teacher", "Price", "Mobile1", "Mobile2", "Email", "Uncollect"}, Params("@Day", Math.Max(cboPayDate.SelectedIndex, 1)))
        Finally
            ' Finally restores the cursor even if a query throws. The exception still reaches the
            ' calling event handler.
            Me.Cursor = Cursors.Default
        End Try
        ' After all the lists are refilled, the status bar shows the count of the visible tab's
        ' list, not the count of the last list filled.
        If SelectedListView IsNot Nothing Then StatusBarPanel1.Text = " " & SelectedListView.Items.Count & "명"
    End Sub

    Private Function Concat(ByVal ParamArray parts()() As String) As String()
        Dim l As New List(Of String)
        ' The arrays are joined in argument order, which sets the column order FillList fills.
        For Each p As String() In parts : l.AddRange(p) : Next
        Return l.ToArray
    End Function

    Private Sub tabMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMember.SelectedIndexChanged
        If tabMember.SelectedTab Is Nothing Then Exit Sub
        ' The first ListView on the new tab becomes the target. If the tab has none, the previous
        ' list stays selected and its count is shown.
        For Each c As Control In tabMember.SelectedTab.Controls
            If TypeOf c Is ListView Then SelectedListView = CType(c, ListView) : Exit For
        Next
        StatusBarPanel1.Text = " " & SelectedListView.Items.Count & "명"
    End Sub

    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubjectList.SelectedIndexChanged, cboSubjectGroup.SelectedIndexChanged, _
        cboTeacher.SelectedIndexChanged, cboClass.SelectedIndexChanged, cboLevel.SelectedIndexChanged, cboSchool.SelectedIndexChanged, _
        cboEndReason.SelectedIndexChanged, cboBirthDate.SelectedIndexChanged, cboPayDate.SelectedIndexChanged, _
        dtpNewDate.ValueChanged, dtpEndMember.ValueChanged, dtpBillDate.ValueChanged, ucRefresh.Click
        ' Any filter, month or refresh change reloads every list, not only the visible one.
        UpdateMemberListAll()
    End Sub

    Private Sub Option_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboOptionDay.SelectedIndexChanged, chkResetPreDate.CheckedChanged, chkOptionBillView.CheckedChanged
        ' The guard keeps load-time changes to these controls from writing the three option values
        ' back through SetValue.
        If Not FormLoadComplete Then Exit Sub
        DBCONN.rk.SetValue("MemberOptionDay", cboOptionDay.SelectedIndex)
        DBCONN.rk.SetValue("MemberOptionPreDate", chkResetPreDate.Checked)
        DBCONN.rk.SetValue("MemberOptionPreDay", chkOptionBillView.Checked)
        UpdateMemberListAll()
    End Sub

    Private Sub MonthMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNewPrev.Click, btnNewNext.Click, btnEndPre.Click, btnEndNext.Click, _
        btnBillPrev.Click, btnBillNext.Click, btnBirthPrev.Click, btnBirthNext.Click, btnPayPrev.Click, btnPayNext.Click
        ' n is +1 for the Next buttons and -1 for the Prev buttons. Changing a picker or combo
        ' raises its change event, and that event reloads the lists through Filter_Changed.
        Dim n As Integer = IIf(sender Is btnNewNext Or sender Is btnEndNext Or sender Is btnBillNext Or sender Is btnBirthNext Or sender Is btnPayNext, 1, -1)
        If sender Is btnNewPrev Or sender Is btnNewNext Then dtpNewDate.Value = dtpNewDate.Value.AddMonths(n)
        If sender Is btnEndPre Or sender Is btnEndNext Then dtpEndMember.Value = dtpEndMember.Value.AddMonths(n)
        If sender Is btnBillPrev Or sender Is btnBillNext Then dtpBillDate.Value = dtpBillDate.Value.AddMonths(n)
        ' The month wraps around. From index 11, (11 + 1 + 12) Mod 12 = 0, and from index 0, going
        ' back gives 11.
        If sender Is btnBirthPrev Or sender Is btnBirthNext Then cboBirthDate.SelectedIndex = (cboBirthDate.SelectedIndex + n + 12) Mod 12
        ' The day is clamped between index 1 and the last index, so the buttons never move it to
        ' index 0.
        If sender Is btnPayPrev Or sender Is btnPayNext Then cboPayDate.SelectedIndex = Math.Min(Math.Max(cboPayDate.SelectedIndex + n, 1), cboPayDate.Items.Count - 1)
    End Sub

    Private Sub ucMemberAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberAdd.Click
        Dim f As New frmMemberRegister
        f.ActionCode = 0
        ' The list is reloaded only when the register dialog returns OK.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberListAll()
    End Sub

    Private Sub ucMemberModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ucMemberModify.Click, cmDetail.Click
        If SelectedListView Is Nothing OrElse SelectedListView.SelectedItems.Count = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' The context-menu Detail item opens the detail view instead of the edit dialog. Both
        ' paths use the first selected item's text, which is the member code.
        If sender Is cmDetail Then
            sbMemberDetailView(Me.MdiParent, SelectedListView.SelectedItems(0).Text, -1)
            Exit Sub
        End If
        Dim f As New frmMemberRegister
        f.ActionCode = 1
        f.MemberCode = SelectedListView.SelectedItems(0).Text
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateMemberListAll()
    End Sub

    Private Sub lvMember_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember1.DoubleClick, lvMember2.DoubleClick, lvMember3.DoubleClick, _
        lvMember4.DoubleClick, lvMember5.DoubleClick, lvMember6.DoubleClick, lvMember7.DoubleClick, lvMember8.DoubleClick, lvMemberEndList.DoubleClick
        Dim lv As ListView = CType(sender, ListView)
        If lv.SelectedItems.Count = 0 Then Exit Sub
        sbMemberDetailView(Me.MdiParent, lv.SelectedItems(0).Text, -1)
    End Sub

    Private Sub cmSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click, cmUnselectAll.Click, cmInvertAll.Click
        For Each itm As ListViewItem In SelectedListView.Items
            ' Select all checks every row, unselect all clears every row, and the third item
            ' inverts each row's check in the current tab's list.
            itm.Checked = IIf(sender Is cmSelectAll, True, IIf(sender Is cmUnselectAll, False, Not itm.Checked))
        Next
    End Sub

    ''' <summary>
    ''' 지금 탭의 목록을 표로 인쇄한다(ucPrint의 미리보기와 인쇄가 부른다).
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As Printing.PrintPageEventArgs)
        ' The Static row survives between PrintPage calls and marks the next row to print across
        ' pages. It resets to 0 after the last page, so a print run after the preview starts again
        ' at the first row.
        Static row As Integer = 0
        Dim lv As ListView = SelectedListView
        Dim g As Graphics = ev.Graphics
        g.PageUnit = GraphicsUnit.Millimeter
        Dim x0 As Single = 10, y As Single = 10, lineH As Single = 6
        Dim total As Single = 0
        For Each ch As ColumnHeader In lv.Columns : total += Math.Max(ch.Width, 0) : Next
        ' PageBounds is in hundredths of an inch. Multiplying by 25.4/100 converts it to
        ' millimetres, and 20 mm is taken off for the 10 mm side margins. Example: a width of 1169
        ' gives 296.9 - 20 = 276.9 mm, and columns totalling 900 pixels give a scale of about 0.31
        ' mm per pixel.
        Dim scale As Single = (ev.PageBounds.Width * 25.4F / 100 - 20) / Math.Max(total, 1)
        fnDrawString(g, Me.Text & " - " & tabMember.SelectedTab.Text, VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, x0, y)
        y += 10
        Dim x As Single = x0
        For Each ch As ColumnHeader In lv.Columns
            fnDrawString(g, ch.Text, VARS.PRINT_FOOTER_FONT, Brushes.Black, x, y) : x += ch.Width * scale
        Next
        y += lineH
        ' Rows stop 15 mm above the page's bottom edge. The title and header row are drawn again
        ' on every page.
        Do While row < lv.Items.Count AndAlso y < ev.PageBounds.Height * 25.4F / 100 - 15
            x = x0
            For i As Integer = 0 To lv.Columns.Count - 1
                ' Rows with fewer subitems than there are columns leave the missing cells blank.
                If i < lv.Items(row).SubItems.Count Then fnDrawString(g, lv.Items(row).SubItems(i).Text, VARS.PRINT_FOOTER_FONT, Brushes.Black, x, y)
                x += lv.Columns(i).Width * scale
            Next
            y += lineH : row += 1
        Loop
        ev.HasMorePages = row < lv.Items.Count
        If Not ev.HasMorePages Then row = 0
    End Sub

End Class
