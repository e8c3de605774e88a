''' <summary>
''' Students who owe fees (Member.Uncollect plus their subjects' Member_Subject.Uncollect, kept up
''' by MEMBERSTATUS.UpdateMemberUncollect), with a reminder text to the checked students' parents.
''' </summary>
Public Class frmStaUncollect

    Private Sub frmStaUncollect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    ''' <summary>
    ''' Builds the list in two steps: one query sums each member's own Uncollect with the Uncollect
    ''' of all their Member_Subject rows (ISNULL turns "no subject rows" into 0), filtered by a
    ''' contains match on the trimmed keyword. Then, for each member listed, a second query names
    ''' the subjects that still owe. Example: member 50,000 plus subjects of 30,000 and 0 gives
    ''' 80,000, with only the 30,000 subject named.
    ''' </summary>
    Private Sub GetList()
        Dim dt As DataTable = fnMemberTable("SELECT m.Code, m.Name, m.Status, ISNULL(m.Mobile1, '') AS Mobile1, ISNULL(m.Mobile2, '') AS Mobile2, " & _
            "m.Uncollect + ISNULL((SELECT SUM(s.Uncollect) FROM Member_Subject s WHERE s.Code=m.Code), 0) AS Uncollect " & _
            "FROM Member m WHERE m.Name LIKE @Name ORDER BY m.Name", "@Name", "%" & txtKeyword.Text.Trim & "%")
        Dim total As Long = 0
        lvList.BeginUpdate()
        lvList.Items.Clear()
        For Each r As DataRow In dt.Rows
            ' Members whose combined amount is zero or negative are neither listed nor added to
            ' the total.
            If CLng(r("Uncollect")) <= 0 Then Continue For
            Dim subjects As New List(Of String)
            ' This runs one extra query per listed member, so a long list means many round trips.
            For Each s As DataRow In fnMemberTable("SELECT Subject FROM Member_Subject WHERE Code=@Code AND Uncollect>0", "@Code", r("Code").ToString).Rows
                subjects.Add(s("Subject").ToString)
            Next
            Dim item As New ListViewItem(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            item.SubItems.Add(r("Status").ToString)
            item.SubItems.Add(String.Join(", ", subjects.ToArray))
            ' Column order is fixed because btnSms_Click reads SubItems 1 (name), 4 (formatted
            ' amount), 5 and 6 (the two mobiles) by index.
            item.SubItems.Add(NControlLibrary.NPASS.FormatComma(CStr(r("Uncollect"))))
            item.SubItems.Add(r("Mobile1").ToString)
            item.SubItems.Add(r("Mobile2").ToString)
            item.Tag = CLng(r("Uncollect"))
            lvList.Items.Add(item)
            ' The total covers only listed rows, so the count and sum in lblTotal always describe
            ' the same rows.
            total += CLng(r("Uncollect"))
        Next
        lvList.EndUpdate()
        lblTotal.Text = "  미납 " & lvList.Items.Count & "명, 합계 " & NControlLibrary.NPASS.FormatComma(CStr(total)) & "원"
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub lvList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmMemberInfo
        ' The item text is the member Code, the key the info form is opened with.
        frm.MemberCode = lvList.SelectedItems(0).Text
        COMMONFUNCTION.AddUniqueForm(Me.MdiParent, frm)
    End Sub

    Private Sub btnSms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSms.Click
        If lvList.CheckedItems.Count = 0 Then
            MsgBox("문자를 보낼 학생을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The confirmation counts checked items, not selected ones; only checked items are sent
        ' below.
        If MsgBox(lvList.CheckedItems.Count & "명의 학부모에게 미납 안내 문자를 보내시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim sent As Integer = 0
        For Each item As ListViewItem In lvList.CheckedItems
            ' The amount is taken from the already comma-formatted column, so the text shows it as
            ' the list does.
            Dim msg As String = "[" & VARS.ACADEMY_NAME & "] " & item.SubItems(1).Text & " 학생의 미납 교육비 " & item.SubItems(4).Text & "원이 있습니다."
            ' Mobile2 (SubItems 6) is passed before Mobile1 (SubItems 5). The function's return
            ' value is added to sent, so sent is the sum of those returns, not the number of
            ' checked rows.
            sent += SMSSEND.SendSmsForMember(item.SubItems(6).Text, item.SubItems(5).Text, 3, VARS.ACADEMY_TEL, msg, "미납안내", item.Text, Now)
        Next
        ' Logging and GenerateSMS run only when the sum is above zero; the result message below
        ' appears even for 0.
        If sent > 0 Then
            COMMONFUNCTION.fnAddWorking("미납 안내 문자(" & sent & "건)")
            COMMONFUNCTION.GenerateSMS(sent)
        End If
        COMMONFUNCTION.ShowMsg(sent & "건의 문자가 전송 되었습니다.", MsgStyle.Success)
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        COMMONFUNCTION.fnExcelOutput(lvList, Me.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
