' 학업관리 메뉴의 목록 창: 상담, 진도, 보강, 과제, 성적(학원 시험/내신), 교재 판매와 입고, 상장

''' <summary>상담 관리 (Member_Counsel): frmCounselAdd로 쓰고 고친다.</summary>
Public Class frmCounselManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The date range and keyword (name, content or division) come from the list window. The
        ' delete statement removes one Member_Counsel row by @Idx.
        Setup("상담 관리", "SELECT C.no, C.regdate AS 상담일, M.Code, M.Name AS 학생명, C.c_div AS 구분, C.c_how AS 방법, C.c_teacher AS 상담자, " & _
              "C.c_counsel AS 상담내용, C.c_result AS 결과, C.c_important AS 중요도 FROM Member_Counsel C JOIN Member M ON C.code=M.Code " & _
              "WHERE C.regdate>=@StartDate AND C.regdate<@EndDate AND (M.Name LIKE @Keyword OR C.c_counsel LIKE @Keyword OR C.c_div LIKE @Keyword) " & _
              "ORDER BY C.regdate DESC", True, True, "DELETE FROM Member_Counsel WHERE no=@Idx")
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        ' Only the student code is set, so the editor starts on a new counselling entry.
        Dim frm As New frmCounselAdd
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmCounselAdd
        ' For an edit the row's no is passed as idx with the student code.
        frm.MemberCode = r("Code").ToString : frm.idx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>
''' 진도 관리 (Subject_Plan): 고른 수업의 강의 계획. frmSubjectPlanAdd는 입력만 받고 저장은 이 창이 한다.
''' </summary>
Public Class frmSubjectPlanManager
    Inherits frmAcademicsList

    ''' <summary>
    ''' WithEvents is what lets cboSubject_SelectedIndexChanged handle this combo with Handles.
    ''' </summary>
    Friend WithEvents cboSubject As New ComboBox

    Public Sub New()
        MyBase.New()
        ' Only plans of @Subject are read, and ORDER BY no keeps them in insertion order.
        Setup("진도 관리", "SELECT no, p_term AS 차수, p_termdiv AS 단위, p_title AS 단원, p_detail AS 내용, p_book AS 교재, p_bookpage AS 쪽, " & _
              "p_homework AS 과제 FROM Subject_Plan WHERE p_subject=@Subject AND (p_title LIKE @Keyword OR p_detail LIKE @Keyword) ORDER BY no", _
              False, True, "DELETE FROM Subject_Plan WHERE no=@Idx")
        cboSubject.DropDownStyle = ComboBoxStyle.DropDownList
        ' The subject combo is placed at a fixed spot inside grpOption, beside the base filter
        ' controls.
        cboSubject.Location = New Point(450, 16) : cboSubject.Size = New Size(200, 21)
        grpOption.Controls.Add(cboSubject)
        ' The combo lists every Subject row in name order.
        For Each r As DataRow In fnMemberTable("SELECT Subject FROM Subject ORDER BY Subject").Rows
            cboSubject.Items.Add(r("Subject").ToString)
        Next
        ' Selecting the first item raises SelectedIndexChanged while the form is still being
        ' built. That is why the handler checks Visible.
        If cboSubject.Items.Count > 0 Then cboSubject.SelectedIndex = 0
    End Sub

    Public Overrides Sub UpdateList()
        ' Both parameters are bound here: @Subject from the combo text and @Keyword wrapped in %.
        ShowTable(fnMemberTable(ListSQL, "@Subject", cboSubject.Text, "@Keyword", "%" & txtKeyword.Text.Trim & "%"))
    End Sub

    Private Sub cboSubject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubject.SelectedIndexChanged
        ' The Visible test skips the query during construction. Once the window is shown, a new
        ' subject reloads the list.
        If Visible Then UpdateList()
    End Sub

    Protected Overrides Function AddRow() As Boolean
        ' In this single-line If, the message and the Return False both run only when no subject
        ' is selected.
        If cboSubject.Text.Length = 0 Then MsgBox("수업을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return False
        Return SavePlan(0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' For an edit, the plan's no is passed on; 0 is reserved for a new plan.
        Return SavePlan(CInt(r("no")))
    End Function

    ''' <summary>
    ''' frmSubjectPlanAdd only collects the values. This method reads its controls after OK and
    ''' writes the row, inserting when idx is 0 and updating that no otherwise.
    ''' </summary>
    Private Function SavePlan(ByVal idx As Integer) As Boolean
        Dim frm As New frmSubjectPlanAdd
        ' The subject comes from this window's combo, not from the dialog.
        frm.idx = idx : frm.txtSubject.Text = cboSubject.Text
        If frm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return False
        ' The name/value pairs are shared by both statements; each statement uses only the names
        ' it contains.
        Dim pa() As Object = {"@idx", idx, "@p_subject", cboSubject.Text, "@p_term", frm.txtTerm.Text, "@p_termdiv", frm.cboTermDiv.Text, _
                              "@p_title", frm.txtTitle.Text, "@p_detail", frm.txtDetail.Text, "@p_book", frm.cboBook.Text, _
                              "@p_bookpage", frm.txtBookPage.Text, "@p_homework", frm.txtHomework.Text}
        If idx = 0 Then
            fnMemberExec("INSERT INTO Subject_Plan(p_subject, p_term, p_termdiv, p_title, p_detail, p_book, p_bookpage, p_homework) " & _
                         "VALUES(@p_subject, @p_term, @p_termdiv, @p_title, @p_detail, @p_book, @p_bookpage, @p_homework)", pa)
        Else
            ' The UPDATE leaves p_subject unchanged, so an edited plan stays under its original
            ' subject.
            fnMemberExec("UPDATE Subject_Plan SET p_term=@p_term, p_termdiv=@p_termdiv, p_title=@p_title, p_detail=@p_detail, p_book=@p_book, " & _
                         "p_bookpage=@p_bookpage, p_homework=@p_homework WHERE no=@idx", pa)
        End If
        ' The work log records whether the plan was added or changed, with the subject and the
        ' unit title.
        fnAddWorking("진도 " & IIf(idx = 0, "등록", "수정") & "(" & cboSubject.Text & " " & frm.txtTitle.Text & ")")
        ' True is returned once the statement has been executed after an OK dialog.
        Return True
    End Function
End Class

''' <summary>보강 관리 (SupLesson): 학생별 보강 일시, 수업, 선생님.</summary>
Public Class frmSupLessonManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The LEFT JOIN keeps lessons whose Code matches no member. Their name is NULL, which
        ' never matches LIKE, so such rows pass the keyword only through subject or teacher.
        Setup("보강 관리", "SELECT S.no, S.supdate AS 보강일시, S.supdiv AS 구분, S.subject AS 수업, S.teacher AS 선생님, M.Code, M.Name AS 학생명, " & _
              "S.supmemo AS 메모 FROM SupLesson S LEFT JOIN Member M ON S.Code=M.Code WHERE S.supdate>=@StartDate AND S.supdate<@EndDate " & _
              "AND (M.Name LIKE @Keyword OR S.subject LIKE @Keyword OR S.teacher LIKE @Keyword) ORDER BY S.supdate", True, True, _
              "DELETE FROM SupLesson WHERE no=@Idx")
    End Sub

    ''' <summary>
    ''' The spec list has no Code field. For a new lesson the picked student code is carried in
    ''' FixedValues; an edit passes "" and sets no fixed value.
    ''' </summary>
    Private Function NewEditor(ByVal code As String) As frmConfigItemAdd
        ' The supdiv spec carries its choices separated by |.
        Dim frm As New frmConfigItemAdd("보강", "SupLesson", "no", "supdate;보강일;D;1", "supdiv;구분;C:보강|결석보충|특강;1", _
                                        "subject;수업;T;1", "teacher;선생님;T;0", "supmemo;메모;T;0")
        If code.Length > 0 Then frm.FixedValues("Code") = code
        Return frm
    End Function

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        ' 0 as the key asks EditWith for a new row.
        Return EditWith(NewEditor(code), 0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Return EditWith(NewEditor(""), CInt(r("no")))
    End Function
End Class

''' <summary>과제 관리 (Member_Homework): 학생별 과제, 마감일, 완료 여부.</summary>
Public Class frmHomeworkManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The date range filters on the date the homework was set (HomeworkDate), not on the due
        ' date.
        Setup("과제 관리", "SELECT H.no, H.HomeworkDate AS 낸날, H.EndDate AS 마감일, M.Code, M.Name AS 학생명, H.Subject AS 수업, " & _
              "H.HomeworkTitle AS 과제, H.DoneTF AS 완료, H.Memo AS 메모 FROM Member_Homework H JOIN Member M ON H.Code=M.Code " & _
              "WHERE H.HomeworkDate>=@StartDate AND H.HomeworkDate<@EndDate AND (M.Name LIKE @Keyword OR H.HomeworkTitle LIKE @Keyword " & _
              "OR H.Subject LIKE @Keyword) ORDER BY H.HomeworkDate DESC, M.Name", True, True, "DELETE FROM Member_Homework WHERE no=@Idx")
    End Sub

    ''' <summary>
    ''' As with the lesson editor, only a new entry fixes Code; an edit passes "" and leaves Code as
    ''' stored.
    ''' </summary>
    Private Function NewEditor(ByVal code As String) As frmConfigItemAdd
        Dim frm As New frmConfigItemAdd("과제", "Member_Homework", "no", "HomeworkTitle;과제;T;1", "Subject;수업;T;0", _
                                        "HomeworkDate;낸 날;D;1", "EndDate;마감일;D;1", "DoneTF;완료;B;0", "Memo;메모;T;0")
        If code.Length > 0 Then frm.FixedValues("Code") = code
        Return frm
    End Function

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Return EditWith(NewEditor(code), 0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Return EditWith(NewEditor(""), CInt(r("no")))
    End Function
End Class

''' <summary>성적 관리: 학원 시험(Member_Example, ExampleDiv 1)별 응시 인원과 점수. 추가는 성적 입력 마법사.</summary>
Public Class frmScoreManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' Academy exams (ExampleDiv 1) are grouped by date and name. MIN(no) gives each group one
        ' row number, and count, average, highest and lowest TotalScore are computed per group.
        Setup("성적 관리", "SELECT MIN(no) AS no, ExampleDate AS 시험일, ExampleName AS 시험, COUNT(*) AS 응시, AVG(TotalScore) AS 평균, " & _
              "MAX(TotalScore) AS 최고, MIN(TotalScore) AS 최저 FROM Member_Example WHERE ExampleDiv=1 AND ExampleDate>=@StartDate " & _
              "AND ExampleDate<@EndDate AND ExampleName LIKE @Keyword GROUP BY ExampleDate, ExampleName ORDER BY ExampleDate DESC", True, True, "")
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
        ' Here the modify button opens the ranking window instead of an editor.
        btnModify.ButtonText = "석차"
    End Sub

    Protected Overrides Function AddRow() As Boolean
        ' Adding goes through the score wizard, and this always reports True.
        CallScoreWizard()
        Return True
    End Function

    ''' <summary>The exam's students by rank, in the whole-score window.</summary>
    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' The exam name is placed in the new window's keyword box before it is shown.
        Dim frm As New frmScoreRank
        frm.txtKeyword.Text = r("시험").ToString
        ' The ranking window is opened through AddUniqueForm under this window's MDI parent.
        ' ModifyRow returns False whatever happens there.
        AddUniqueForm(Me.MdiParent, frm, True)
        Return False
    End Function
End Class

''' <summary>전체 성적 관리: 학원 시험 성적을 시험마다 점수 순으로, 석차와 함께.</summary>
Public Class frmScoreRank
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The rank is one more than the number of results in the same exam (ExampleDiv 1, same
        ' name and date) with a higher TotalScore. Tied scores therefore share a rank: 90, 85, 85,
        ' 70 rank 1, 2, 2, 4.
        Setup("전체 성적 관리", "SELECT A.no, A.ExampleDate AS 시험일, A.ExampleName AS 시험, " & _
              "(SELECT COUNT(*) + 1 FROM Member_Example B WHERE B.ExampleDiv=1 AND B.ExampleName=A.ExampleName AND B.ExampleDate=A.ExampleDate " & _
              "AND B.TotalScore>A.TotalScore) AS 석차, M.Code, M.Name AS 학생명, A.TotalScore AS 점수, A.Grade AS 등급 " & _
              "FROM Member_Example A JOIN Member M ON A.Code=M.Code WHERE A.ExampleDiv=1 AND A.ExampleDate>=@StartDate AND A.ExampleDate<@EndDate " & _
              "AND (A.ExampleName LIKE @Keyword OR M.Name LIKE @Keyword) ORDER BY A.ExampleDate DESC, A.ExampleName, A.TotalScore DESC", _
              True, True, "DELETE FROM Member_Example WHERE no=@Idx")
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
        ' Add is removed; new results come in through the score wizard that frmScoreManager opens.
        pnlToolbar.Controls.Remove(btnAdd)
    End Sub

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmScoreDetail
        ' The result's no is passed as ExampleIdx with the student code.
        frm.MemberCode = r("Code").ToString : frm.ExampleIdx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>개인 성적 관리: 한 학생(검색어)의 학교와 학원 성적 전부.</summary>
Public Class frmScorePersonal
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' This query has no date filter. ExampleDiv 0 is labelled 내신 and any other value 학원, and
        ' the raw ExampleDiv is selected too so that ModifyRow can route on it.
        Setup("개인 성적 관리", "SELECT A.no, M.Code, M.Name AS 학생명, CASE A.ExampleDiv WHEN 0 THEN '내신' ELSE '학원' END AS 구분, " & _
              "A.ExampleDate AS 시험일, A.ExampleSchool AS 학교급, A.ExampleName AS 시험, A.TotalScore AS 총점, A.AvgScore AS 평균, A.Grade AS 등급, " & _
              "A.Ranking AS 석차, A.TotalMember AS 인원, A.ExampleDiv FROM Member_Example A JOIN Member M ON A.Code=M.Code " & _
              "WHERE M.Name LIKE @Keyword OR M.Code LIKE @Keyword ORDER BY M.Name, A.ExampleDate DESC", False, True, _
              "DELETE FROM Member_Example WHERE no=@Idx")
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmMemberScoreSchoolAdd
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' Type 0 rows open the school-score editor with the no as ExampleCode. Every other type
        ' opens frmScoreDetail with the no as ExampleIdx.
        If CInt(r("ExampleDiv")) = 0 Then
            Dim frm As New frmMemberScoreSchoolAdd
            frm.MemberCode = r("Code").ToString : frm.ExampleCode = CInt(r("no"))
            Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
        End If
        Dim frmDetail As New frmScoreDetail
        frmDetail.MemberCode = r("Code").ToString : frmDetail.ExampleIdx = CInt(r("no"))
        Return frmDetail.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>내신 관리: 학교 성적(Member_Example, ExampleDiv 0) 한 건씩, frmMemberScoreSchoolAdd로 쓰고 고친다.</summary>
Public Class frmScoreSchoolManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' Only school results (ExampleDiv 0) are listed. The keyword also matches the school name.
        Setup("내신 관리", "SELECT A.no, A.ExampleDate AS 시험일, M.Code, M.Name AS 학생명, M.SchoolName AS 학교, A.ExampleSchool AS 학교급, " & _
              "A.ExampleName AS 시험, A.TotalScore AS 총점, A.AvgScore AS 평균, A.Grade AS 등급, A.Ranking AS 석차, A.TotalMember AS 인원 " & _
              "FROM Member_Example A JOIN Member M ON A.Code=M.Code WHERE A.ExampleDiv=0 AND A.ExampleDate>=@StartDate AND A.ExampleDate<@EndDate " & _
              "AND (M.Name LIKE @Keyword OR A.ExampleName LIKE @Keyword OR M.SchoolName LIKE @Keyword) ORDER BY A.ExampleDate DESC, M.Name", _
              True, True, "DELETE FROM Member_Example WHERE no=@Idx")
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmMemberScoreSchoolAdd
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmMemberScoreSchoolAdd
        frm.MemberCode = r("Code").ToString : frm.ExampleCode = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>전체 내신 관리: 학교별 시험마다 인원과 평균, 최고 점수.</summary>
Public Class frmScoreSchoolManager2
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' School results are grouped by school, level and exam name. MIN(no) and MIN(ExampleDate)
        ' stand for each group, with count, average and highest TotalScore.
        Setup("전체 내신 관리", "SELECT MIN(A.no) AS no, M.SchoolName AS 학교, A.ExampleSchool AS 학교급, A.ExampleName AS 시험, COUNT(*) AS 인원, " & _
              "AVG(A.TotalScore) AS 평균, MAX(A.TotalScore) AS 최고, MIN(A.ExampleDate) AS 시험일 FROM Member_Example A JOIN Member M ON A.Code=M.Code " & _
              "WHERE A.ExampleDiv=0 AND A.ExampleDate>=@StartDate AND A.ExampleDate<@EndDate AND (M.SchoolName LIKE @Keyword OR A.ExampleName LIKE @Keyword) " & _
              "GROUP BY M.SchoolName, A.ExampleSchool, A.ExampleName ORDER BY M.SchoolName, A.ExampleName", True, False, "")
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
    End Sub
End Class

''' <summary>교재 대여판매 관리 (Member_BookLending): frmBookLend로 팔고 고치며, 삭제는 재고를 되돌린다.</summary>
Public Class frmBookSellManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' This table's key column is Idx, not no. The last argument is a procedure name instead of
        ' a DELETE statement, and DeleteRow below is overridden.
        Setup("교재 대여판매 관리", "SELECT B.Idx, B.RegDate AS 일자, M.Code, M.Name AS 학생명, B.BookTitle AS 교재, B.LendDiv AS 구분, B.BookPrice AS 금액, " & _
              "B.PayStatus AS 결제, B.PayDiv AS 결제방법, B.ReturnDate AS 반납일, B.Memo AS 메모 FROM Member_BookLending B JOIN Member M ON B.Code=M.Code " & _
              "WHERE B.RegDate>=@StartDate AND B.RegDate<@EndDate AND (M.Name LIKE @Keyword OR B.BookTitle LIKE @Keyword) ORDER BY B.RegDate DESC", _
              True, True, "SP_DELETE_Member_Book")
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Dim frm As New frmBookLend
        frm.MemberCode = code
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmBookLend
        ' For an edit, the row's Idx is passed with the student code.
        frm.MemberCode = r("Code").ToString : frm.Idx = CInt(r("Idx"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function DeleteRow(ByVal r As DataRow) As Boolean
        ' fnMemberBookDel receives the row's Idx and whether its 구분 is exactly "판매", and its
        ' result is returned.
        Return fnMemberBookDel(CInt(r("Idx")), r("구분").ToString = "판매")
    End Function
End Class

''' <summary>교재 입고 관리 (Book): 교재와 값, 재고. "입고"는 들어온 수량만큼 재고를 늘린다.</summary>
Public Class frmBookBuyManager
    Inherits frmAcademicsList

    Friend WithEvents btnStockIn As New ValreTra.NControlButtons

    Public Sub New()
        MyBase.New()
        Setup("교재 입고 관리", "SELECT no, b_title AS 교재명, b_price AS 가격, b_stock AS 재고, b_isuse AS 사용 FROM Book " & _
              "WHERE b_title LIKE @Keyword ORDER BY b_title", False, True, "")
        ' The extra 입고 button is added to the toolbar beside the standard ones.
        btnStockIn.ButtonStyle = 1 : btnStockIn.ButtonText = "입고" : btnStockIn.Size = New Size(56, 44) : btnStockIn.Location = New Point(200, 8)
        pnlToolbar.Controls.Add(btnStockIn)
    End Sub

    Private Function NewEditor() As frmConfigItemAdd
        Return New frmBookEditor
    End Function

    Protected Overrides Function AddRow() As Boolean
        Return EditWith(NewEditor(), 0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Return EditWith(NewEditor(), CInt(r("no")))
    End Function

    Private Sub btnStockIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStockIn.Click
        ' SelectedRow returns Nothing when no book is selected, and the method stops.
        Dim r As DataRow = SelectedRow("입고할 교재")
        If r Is Nothing Then Exit Sub
        ' Val reads only a leading number, so "12권" gives 12, while text, an empty box or Cancel
        ' gives 0. CInt then rounds, so 3.7 becomes 4.
        Dim amount As Integer = CInt(Val(InputBox(r("교재명").ToString & " 입고 수량", Text, "1")))
        ' Zero or negative quantities are ignored.
        If amount <= 0 Then Exit Sub
        ' The stock is raised inside the UPDATE (b_stock+@Amount) rather than read and written
        ' back. A positive rows-affected count means the book row exists, and only then are the
        ' log entry and refresh done.
        If fnMemberExec("UPDATE Book SET b_stock=b_stock+@Amount WHERE no=@no", "@Amount", amount, "@no", r("no")) > 0 Then
            fnAddWorking("교재 입고(" & r("교재명").ToString & " " & amount & "권)")
            UpdateList()
        End If
    End Sub
End Class

''' <summary>상장 관리 (Member_Prize): 학생별 상장.</summary>
Public Class frmPrizeManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The date range and keyword (name or prize title) filter the list, and the delete
        ' statement removes one Member_Prize row by @Idx.
        Setup("상장 관리", "SELECT P.no, P.PrizeDate AS 수상일, M.Code, M.Name AS 학생명, P.PrizeDiv AS 구분, P.PrizeTitle AS 상장명, " & _
              "P.PrizeOrgan AS 수여기관, P.Memo AS 메모 FROM Member_Prize P JOIN Member M ON P.Code=M.Code WHERE P.PrizeDate>=@StartDate " & _
              "AND P.PrizeDate<@EndDate AND (M.Name LIKE @Keyword OR P.PrizeTitle LIKE @Keyword) ORDER BY P.PrizeDate DESC", True, True, _
              "DELETE FROM Member_Prize WHERE no=@Idx")
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
    End Sub

    Private Function NewEditor(ByVal code As String) As frmConfigItemAdd
        ' The PrizeDiv spec carries its choices separated by |. As in the other editors, Code is
        ' fixed only for a new prize.
        Dim frm As New frmConfigItemAdd("상장", "Member_Prize", "no", "PrizeTitle;상장명;T;1", "PrizeDiv;구분;C:교내|교외|학원|대회;1", _
                                        "PrizeDate;수상일;D;1", "PrizeOrgan;수여기관;T;0", "Memo;메모;T;0")
        If code.Length > 0 Then frm.FixedValues("Code") = code
        Return frm
    End Function

    Protected Overrides Function AddRow() As Boolean
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        Return EditWith(NewEditor(code), 0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Return EditWith(NewEditor(""), CInt(r("no")))
    End Function
End Class

''' <summary>A book of the stock list (Book); a new book starts in use, as the sale and lesson-plan dialogs list only those.</summary>
Public Class frmBookEditor
    Inherits frmConfigItemAdd

    Public Sub New()
        ' The arguments are the title, the table Book, the key no, and the title, price, stock and
        ' in-use specs.
        MyBase.New("교재", "Book", "no", "b_title;교재명;T;1", "b_price;가격;N;1", "b_stock;재고;N;0", "b_isuse;사용;B;0")
    End Sub

    Private Sub frmBookEditor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Idx 0 marks a new book. Box returns the b_isuse control, which is cast to CheckBox and
        ' ticked so that the new book starts in use.
        If Idx = 0 Then CType(Box("b_isuse"), CheckBox).Checked = True
    End Sub
End Class
