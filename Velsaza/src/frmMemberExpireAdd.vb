''' <summary>
''' 연기(cboExpDiv 0)/연장(1) 신청. 대상(cboMemberDiv) 0은 이 수강생, 1은 수강 중인 모든 수강생.
''' 기간(일)만큼 수강 과목의 납부일(PayDate)을 뒤로 미루고 Member_Expire에 남긴다; 연기는 과목(전체면
''' 수강생)의 상태를 '연기'로 둔다. btnExpireCancel이 이를 되돌린다. ExpireIdx가 있으면 사유만 고친다.
''' </summary>
Public Class frmMemberExpireAdd
    ''' <summary>
    ''' Student for target 0. Target 1 ignores it when saving.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' 0 creates new requests. A positive No opens that Member_Expire row, where only the reason
    ''' can be changed.
    ''' </summary>
    Public ExpireIdx As Integer = 0

    Private Sub frmMemberExpireAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults are applied only when the designer left no selection.
        If cboMemberDiv.SelectedIndex < 0 Then cboMemberDiv.SelectedIndex = 0
        If cboExpDiv.SelectedIndex < 0 Then cboExpDiv.SelectedIndex = 0
        cboSubject.Items.Add("전체 수강 과목")
        Dim strSQL As String = "SELECT DISTINCT Subject FROM Member_Subject WHERE Status IN ('정상', '연기') "
        ' Target is read once, here at load. With target 0 the subject list holds only this
        ' student's subjects in '정상' or '연기'; otherwise it holds those of all students.
        If cboMemberDiv.SelectedIndex = 0 Then strSQL &= "AND Code=@Code "
        For Each r As DataRow In fnMemberTable(strSQL & "ORDER BY Subject", "@Code", MemberCode).Rows
            cboSubject.Items.Add(r("Subject").ToString)
        Next
        ' Index 0 is the "전체 수강 과목" entry, which btnOK_Click treats as isAll.
        cboSubject.SelectedIndex = 0
        dtpEndDate.Value = Now.AddDays(7)
        ' Edit mode fills the fields from the stored request.
        If ExpireIdx > 0 Then
            For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Expire WHERE No=@Idx", "@Idx", ExpireIdx).Rows
                cboExpDiv.Text = r("ExpireDiv").ToString
                cboSubject.Text = r("Subject").ToString
                dtpStartDate.Value = CDate(r("StartDate")) : dtpEndDate.Value = CDate(r("EndDate"))
                txtReason.Text = r("Reason").ToString
            Next
            ' Edit mode locks everything but the reason, since btnOK_Click then only updates
            ' Reason.
            cboMemberDiv.Enabled = False : cboExpDiv.Enabled = False : cboSubject.Enabled = False
            dtpStartDate.Enabled = False : dtpEndDate.Enabled = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If ExpireIdx > 0 Then
            fnMemberExec("UPDATE Member_Expire SET Reason=@Reason WHERE No=@Idx", "@Reason", txtReason.Text, "@Idx", ExpireIdx)
            Me.DialogResult = Windows.Forms.DialogResult.OK : Exit Sub
        End If
        ' Inclusive day count. Start and end on the same day give 1; a start on the 1st and an end
        ' on the 7th give 7.
        Dim term As Integer = DateDiff(DateInterval.Day, dtpStartDate.Value.Date, dtpEndDate.Value.Date) + 1
        ' An end before the start gives 0 or less and is refused.
        If term <= 0 Then MsgBox("종료일이 시작일보다 빠릅니다.", MsgBoxStyle.Exclamation) : dtpEndDate.Focus() : Exit Sub
        If cboMemberDiv.SelectedIndex = 0 And MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub

        Dim codes As New List(Of String)
        If cboMemberDiv.SelectedIndex = 0 Then
            codes.Add(MemberCode)
        Else
            ' Target "all" collects each student with at least one '정상' subject, once each thanks
            ' to DISTINCT.
            For Each r As DataRow In fnMemberTable("SELECT DISTINCT Code FROM Member_Subject WHERE Status='정상'").Rows
                codes.Add(r("Code").ToString)
            Next
        End If
        Dim isAll As Boolean = (cboSubject.SelectedIndex = 0)
        For Each code As String In codes
            fnMemberExec("INSERT INTO Member_Expire(Code, ExpireDiv, RegDate, Subject, Reason, StartDate, EndDate, ExpireTerm, UserID) " & _
                         "VALUES(@Code, @ExpireDiv, GETDATE(), @Subject, @Reason, @StartDate, @EndDate, @ExpireTerm, @UserID)", _
                         "@Code", code, "@ExpireDiv", cboExpDiv.Text, "@Subject", cboSubject.Text, "@Reason", txtReason.Text, _
                         "@StartDate", dtpStartDate.Value.Date, "@EndDate", dtpEndDate.Value.Date, "@ExpireTerm", term, "@UserID", VARS.LOGIN_USER_ID)
            ' Moves PayDate later by term days for the student's '정상' and '연기' subjects: all of
            ' them when isAll, otherwise only the chosen one. Term 7 moves each due date a week
            ' on. @Subject is passed even when the SQL does not use it.
            fnMemberExec("UPDATE Member_Subject SET PayDate=DATEADD(dd, @ExpireTerm, PayDate) WHERE Code=@Code AND Status IN ('정상', '연기')" & _
                         IIf(isAll, "", " AND Subject=@Subject"), "@ExpireTerm", term, "@Code", code, "@Subject", cboSubject.Text)
            ' Only deferral (index 0) changes status. An all-subject request sets the student's
            ' status; a single subject sets only that subject's '정상' row. Extension changes no
            ' status.
            If cboExpDiv.SelectedIndex = 0 Then
                If isAll Then
                    fnMemberExec("UPDATE Member SET Status='연기' WHERE Code=@Code", "@Code", code)
                Else
                    fnMemberExec("UPDATE Member_Subject SET Status='연기' WHERE Code=@Code AND Subject=@Subject AND Status='정상'", "@Code", code, "@Subject", cboSubject.Text)
                End If
            End If
        Next
        ' The log names the student code, or "전체" for all students, with the term in days.
        fnAddWorking(cboExpDiv.Text & " 신청(" & IIf(cboMemberDiv.SelectedIndex = 0, MemberCode, "전체") & "/" & term & "일)")
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
