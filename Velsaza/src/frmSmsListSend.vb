''' <summary>
''' Sends one text to the checked students (to the student, the parent or both, now or at a set
''' time) through SMSSEND, which queues each in Emma.
''' </summary>
Public Class frmSmsListSend

    Private Sub frmSmsListSend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        ' Index 1 selects 정상, so the list opens on regular students. 전체 is the value GetList
        ' treats as no status filter.
        cboStatus.Items.AddRange(New Object() {"전체", "정상", "미납", "연기", "퇴원"})
        cboStatus.SelectedIndex = 1
        cboSubject.Items.Add("전체")
        ' Only subjects that some student holds in 정상 or 연기 enrolment are offered. These are the
        ' same two statuses GetList uses when it filters by subject.
        For Each r As DataRow In fnMemberTable("SELECT DISTINCT Subject FROM Member_Subject WHERE Status IN ('정상', '연기') ORDER BY Subject").Rows
            cboSubject.Items.Add(r("Subject").ToString)
        Next
        cboSubject.SelectedIndex = 0
        ' The same order as SMSSEND.SendSmsForMember's intReceiver.
        cboReceiver.Items.AddRange(New Object() {"학부모", "학생", "학생+학부모", "학부모(없으면 학생)", "학생(없으면 학부모)"})
        cboReceiver.SelectedIndex = 0
        ' The academy number, with its hyphens removed, is the default sender number.
        txtCallback.Text = VARS.ACADEMY_TEL.Replace("-", "")
        ' Reserved sends default to one hour ahead. SendToChecked uses this value only when
        ' chkReserve is checked.
        dtpReserve.Value = Now.AddHours(1)
        GetList()
    End Sub

    Private Sub GetList()
        ' Each filter is bypassed by its own value: @Status or @Subject equal to 전체, or an empty
        ' keyword, which becomes %% and matches every name. ISNULL turns missing phones and school
        ' into empty strings, so the sub-items never hold DBNull.
        Dim dt As DataTable = fnMemberTable("SELECT Code, Name, Status, ISNULL(Mobile1, '') AS Mobile1, ISNULL(Mobile2, '') AS Mobile2, ISNULL(SchoolName, '') AS SchoolName " & _
            "FROM Member WHERE (@Status='전체' OR Status=@Status) AND Name LIKE @Name " & _
            "AND (@Subject='전체' OR Code IN (SELECT Code FROM Member_Subject WHERE Subject=@Subject AND Status IN ('정상', '연기'))) ORDER BY Name", _
            "@Status", cboStatus.Text, "@Name", "%" & txtKeyword.Text.Trim & "%", "@Subject", cboSubject.Text)
        lvMember.BeginUpdate()
        lvMember.Items.Clear()
        For Each r As DataRow In dt.Rows
            ' Sub-item order is fixed: 0 code, 1 name, 2 status, 3 Mobile1, 4 Mobile2, 5 school.
            ' SendToChecked reads the name and both phones by these indices, so any new column
            ' must go at the end.
            Dim item As New ListViewItem(r("Code").ToString)
            item.SubItems.Add(r("Name").ToString)
            item.SubItems.Add(r("Status").ToString)
            item.SubItems.Add(r("Mobile1").ToString)
            item.SubItems.Add(r("Mobile2").ToString)
            item.SubItems.Add(r("SchoolName").ToString)
            lvMember.Items.Add(item)
        Next
        lvMember.EndUpdate()
        ' Reloading replaces every item, so the selected/total label is refreshed here as well as
        ' on each check.
        ShowTarget()
    End Sub

    Private Sub ShowTarget()
        lblTarget.Text = "선택 " & lvMember.CheckedItems.Count & "명 / " & lvMember.Items.Count & "명"
    End Sub

    Private Sub lvMember_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvMember.ItemChecked
        ShowTarget()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' Setting Checked on each item raises ItemChecked, so the selected count in lblTarget
        ' follows item by item.
        For Each item As ListViewItem In lvMember.Items
            item.Checked = chkAll.Checked
        Next
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        ' Counts bytes in the system's ANSI code page. On a Korean code page each Hangul character
        ' takes two bytes, so 40 Hangul characters already reach 80.
        lblByte.Text = System.Text.Encoding.Default.GetByteCount(txtMessage.Text) & " / 80 Byte"
    End Sub

    Private Sub btnSavedMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavedMessage.Click
        Dim frm As New frmSmsSavedMessage
        ' The text is replaced only when the dialog returns OK, so cancelling leaves the current
        ' message as it was.
        If frm.ShowDialog = DialogResult.OK Then txtMessage.Text = frm.SelectedMessage
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' The checks run in order: selection, then text, then sender number. The confirmation is
        ' asked only after all three pass.
        If lvMember.CheckedItems.Count = 0 Then
            MsgBox("문자를 받을 학생을 선택하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtMessage.Text.Trim = "" Then
            MsgBox("보낼 내용을 입력하세요.", MsgBoxStyle.Exclamation)
            txtMessage.Focus()
            Exit Sub
        End If
        If txtCallback.Text.Trim = "" Then
            MsgBox("보내는 번호를 입력하세요.", MsgBoxStyle.Exclamation)
            txtCallback.Focus()
            Exit Sub
        End If
        If MsgBox(lvMember.CheckedItems.Count & "명에게 문자를 보내시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub

        Cursor = Cursors.WaitCursor
        ' The success message reports the count returned by SendToChecked, not the number of
        ' checked students.
        Dim sent As Integer = SendToChecked()
        Cursor = Cursors.Default
        COMMONFUNCTION.ShowMsg(sent & "건의 문자가 전송 되었습니다.", MsgStyle.Success)
    End Sub

    ''' <summary>Queues the text for every checked student; returns how many messages were queued.</summary>
    Friend Function SendToChecked() As Integer
        ' IIf evaluates both branches and returns Object, which is converted to Date here. Without
        ' a reservation every message is stamped with the current time.
        Dim reserve As Date = IIf(chkReserve.Checked, dtpReserve.Value, Now)
        Dim sent As Integer = 0
        For Each item As ListViewItem In lvMember.CheckedItems
            ' Each [학생] in the text becomes that student's name from sub-item 1, so one text can
            ' be personalised per student.
            Dim msg As String = txtMessage.Text.Replace("[학생]", item.SubItems(1).Text)
            ' Passes Mobile2 and Mobile1 (sub-items 4 and 3), in that order, with the receiver
            ' index, the sender, 단체발송 and the student code. Whatever count SendSmsForMember
            ' returns for this student is added to the total.
            sent += SMSSEND.SendSmsForMember(item.SubItems(4).Text, item.SubItems(3).Text, cboReceiver.SelectedIndex, _
                                             txtCallback.Text.Trim, msg, "단체발송", item.Text, reserve)
        Next
        ' Logging and GenerateSMS run once for the whole batch, with the total, and only when
        ' something was queued.
        If sent > 0 Then
            COMMONFUNCTION.fnAddWorking("문자 단체 발송(" & sent & "건)")
            COMMONFUNCTION.GenerateSMS(sent)
        End If
        Return sent
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
