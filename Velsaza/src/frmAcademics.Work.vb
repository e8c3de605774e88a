' 학원업무 메뉴의 목록 창: 학원 일정, 업무 일지, 광고, 이벤트, 온라인 연동 (frmMainMDI.Academics.vb가 연다)

''' <summary>학원 일정 (Schedule): 공개 일정과 내 일정, frmNewScheduleAdd로 쓰고 고친다.</summary>
Public Class frmScheduleManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' The base form passes @EndDate as the day after the chosen end date, so
        ' "sch_date<@EndDate" still includes events late on the last day. For example, 3/1 to 3/31
        ' becomes sch_date < 4/1. Rows appear when they are public (idopen=1) or were written by
        ' the logged-in user.
        Setup("학원 일정", "SELECT no, sch_date AS 일시, sch_div AS 구분, sch_title AS 제목, sch_contents AS 내용, id AS 작성자, idopen AS 공개 " & _
              "FROM Schedule WHERE sch_date>=@StartDate AND sch_date<@EndDate AND (idopen=1 OR id=@UserID) " & _
              "AND (sch_title LIKE @Keyword OR sch_contents LIKE @Keyword) ORDER BY sch_date", True, True, _
              "DELETE FROM Schedule WHERE no=@Idx")
    End Sub

    ''' <summary>
    ''' The base reloads the list only when this returns True, so cancelling the dialog leaves the
    ''' list untouched.
    ''' </summary>
    Protected Overrides Function AddRow() As Boolean
        Dim frm As New frmNewScheduleAdd
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmNewScheduleAdd
        ' The row key "no" tells the same dialog which schedule to load and change.
        frm.idx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>
''' 업무 일지 (Users_BizLog): 내가 쓴 것과 내게 온 것(관리자는 전체). 추가는 frmBizLogAdd, 내게 온 미수신
''' 업무는 frmBizLogAgree로 확인하고, 내 글은 frmBizLogAdd로 고치며, 그 밖의 것은 frmBizLogDetail로 본다.
''' </summary>
Public Class frmBizLogList
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' id and bizid are selected a second time, as writer and receiver, at the end of the
        ' column list. UpdateList hides them by position, and ModifyRow reads them by these names,
        ' so both must stay the last two columns.
        Setup("업무 일지", "SELECT no, bizdate AS 일자, bizdiv AS 구분, id AS 작성자, bizid AS 받는사람, bizcontents AS 업무내용, " & _
              "bizplan AS 업무계획, bizrecogn AS 확인, bizrecognid AS 확인자, id AS writer, bizid AS receiver FROM Users_BizLog " & _
              "WHERE bizdate>=@StartDate AND bizdate<@EndDate AND (id=@UserID OR bizid=@UserID OR @Admin=1) " & _
              "AND (bizcontents LIKE @Keyword OR bizplan LIKE @Keyword) ORDER BY bizdate DESC, no DESC", True, True, _
              "DELETE FROM Users_BizLog WHERE no=@Idx")
        ' The base UpdateList never passes @Admin, so it is written into the SQL text here as a
        ' literal 1 or 0. This must follow Setup, which assigns ListSQL. With 1, the OR makes
        ' every log visible.
        ListSQL = ListSQL.Replace("@Admin", IIf(VARS.IS_ADMIN_USER, "1", "0"))
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim frm As New frmBizLogAdd
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' The order of the checks decides which dialog opens. A row sent to the user and still
        ' marked "미수신" goes to frmBizLogAgree, even when the user also wrote it.
        If r("receiver").ToString = VARS.LOGIN_USER_ID AndAlso r("확인").ToString = "미수신" Then
            Dim frmAgree As New frmBizLogAgree
            frmAgree.idx = CInt(r("no"))
            Return frmAgree.ShowDialog(Me) = Windows.Forms.DialogResult.OK
        ElseIf r("writer").ToString = VARS.LOGIN_USER_ID Then
            Dim frmAdd As New frmBizLogAdd
            ' ActionCode is set to 1 only here. AddRow leaves it unset.
            frmAdd.idx = CInt(r("no")) : frmAdd.ActionCode = 1
            Return frmAdd.ShowDialog(Me) = Windows.Forms.DialogResult.OK
        End If
        ' This handles rows that neither await the user's confirmation nor were written by the
        ' user.
        Dim frm As New frmBizLogDetail
        frm.idx = CInt(r("no"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Public Overrides Sub UpdateList()
        ' ShowTable clears and re-adds every column with fresh widths on each refresh, so the two
        ' hidden columns must be hidden again after every base call.
        MyBase.UpdateList()
        ' writer/receiver are the ids the row actions read, not shown.
        lvList.Columns(lvList.Columns.Count - 1).Width = 0
        lvList.Columns(lvList.Columns.Count - 2).Width = 0
    End Sub
End Class

''' <summary>학원 광고 관리 (AcaAdver): frmAdverAdd로 쓰고 고친다.</summary>
Public Class frmAdverManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        Setup("학원 광고 관리", "SELECT Idx, RegDate AS 일자, AdverDiv AS 광고구분, AdverTitle AS 광고명, AdverTarget AS 대상, AdverPrice AS 비용, " & _
              "AdverReport AS 효과, Memo AS 메모 FROM AcaAdver WHERE RegDate>=@StartDate AND RegDate<@EndDate " & _
              "AND (AdverTitle LIKE @Keyword OR AdverDiv LIKE @Keyword OR Memo LIKE @Keyword) ORDER BY RegDate DESC", True, True, _
              "DELETE FROM AcaAdver WHERE Idx=@Idx")
        ' This replaces the current-month range that Setup gives, using January 1 to December 31
        ' of this year. It has to come after Setup, which sets the month range.
        dtpStart.Value = New Date(Today.Year, 1, 1) : dtpEnd.Value = New Date(Today.Year, 12, 31)
    End Sub

    Protected Overrides Function AddRow() As Boolean
        Dim frm As New frmAdverAdd
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Dim frm As New frmAdverAdd
        frm.Idx = CInt(r("Idx"))
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function
End Class

''' <summary>학원 이벤트 관리 (AcaEvent): 이벤트를 쓰고 고치며, 사진은 frmAcaEventPhotoAdd가 올린다.</summary>
Public Class frmAcaEventManager
    Inherits frmAcademicsList

    Friend WithEvents btnPhoto As New ValreTra.NControlButtons

    Public Sub New()
        MyBase.New()
        ' With bDates False, no date pickers are shown and the query ignores the date parameters
        ' that the base still passes. The photo count column is recomputed on every reload.
        Setup("학원 이벤트 관리", "SELECT A.Idx, A.EventDate AS 시작일, A.EventEndDate AS 종료일, A.EventTitle AS 이벤트, A.EventContents AS 내용, " & _
              "(SELECT COUNT(*) FROM AcaEvent_Photo P WHERE P.EventIdx=A.Idx) AS 사진 FROM AcaEvent A " & _
              "WHERE A.EventTitle LIKE @Keyword OR A.EventContents LIKE @Keyword ORDER BY A.EventDate DESC", False, True, _
              "DELETE FROM AcaEvent WHERE Idx=@Idx")
        ' Setup places the three base buttons at x = 72, 136 and 200, 64 apart. So 264 is the next
        ' free slot, just after the delete button.
        btnPhoto.ButtonStyle = 1 : btnPhoto.ButtonText = "사진" : btnPhoto.Size = New Size(56, 44) : btnPhoto.Location = New Point(264, 8)
        pnlToolbar.Controls.Add(btnPhoto)
    End Sub

    ''' <summary>
    ''' Each call builds a new editor, so adding and modifying never share editor state.
    ''' frmConfigItemAdd reads the field-spec strings as they are written here.
    ''' </summary>
    Private Function NewEditor() As frmConfigItemAdd
        Return New frmConfigItemAdd("학원 이벤트", "AcaEvent", "Idx", "EventTitle;이벤트;T;1", "EventDate;시작일;D;1", _
                                    "EventEndDate;종료일;D;1", "EventContents;내용;T;0")
    End Function

    ''' <summary>
    ''' An idx of 0 makes EditWith open the editor for a new event.
    ''' </summary>
    Protected Overrides Function AddRow() As Boolean
        Return EditWith(NewEditor(), 0)
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        Return EditWith(NewEditor(), CInt(r("Idx")))
    End Function

    Private Sub btnPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhoto.Click
        ' When nothing is selected, SelectedRow shows a message built from this phrase and returns
        ' Nothing.
        Dim r As DataRow = SelectedRow("사진을 올릴 이벤트")
        If r Is Nothing Then Exit Sub
        Dim frm As New frmAcaEventPhotoAdd
        frm.Idx = CInt(r("Idx"))
        frm.ShowDialog(Me)
        ' The list is reloaded whatever the dialog returns, so the 사진 count picks up uploaded
        ' photos.
        UpdateList()
    End Sub
End Class

''' <summary>
''' 온라인 연동 관리: 온라인(홈스쿨) 아이디가 있는 수강생과 학부모 연락처. 연동은 고른 학생에게 아이디/비밀번호를 주고, 수정은 그것을 바꾸며,
''' 삭제는 연동을 끊는다(아이디를 지운다).
''' </summary>
Public Class frmHomeschoolManager
    Inherits frmAcademicsList

    Public Sub New()
        MyBase.New()
        ' ISNULL(WebID,'')<>'' lists only students who have an online id. Because the remove SQL
        ' sets WebID to NULL, an unlinked student drops off the list on the next reload.
        Setup("온라인 연동 관리", "SELECT No, Code, Name AS 학생명, WebID AS 아이디, Status AS 상태, SchoolName AS 학교, Mobile1 AS 학생휴대폰, " & _
              "Mobile2 AS 부모님휴대폰 FROM Member WHERE ISNULL(WebID, '')<>'' AND (Name LIKE @Keyword OR WebID LIKE @Keyword) ORDER BY Name", _
              False, True, "UPDATE Member SET WebID=NULL, WebPwd=NULL WHERE No=@Idx")
        ' Only the button labels change. The add and remove actions stay in AddRow and the
        ' DeleteSQL.
        btnAdd.ButtonText = "연동" : btnDelete.ButtonText = "연동해제"
    End Sub

    ''' <summary>Links a student: gives the chosen student an id and password.</summary>
    Protected Overrides Function AddRow() As Boolean
        ' PickMember returns an empty string when the student dialog is cancelled. No reload
        ' follows.
        Dim code As String = PickMember()
        If code.Length = 0 Then Return False
        ' The picked student number (Code) is looked up to get the Member key No, which the id
        ' editor is opened on.
        Return EditWith(frmMemberIDManager.NewIDEditor(), CInt(fnMemberTable("SELECT No FROM Member WHERE Code=@Code", "@Code", code).Rows(0)(0)))
    End Function

    Protected Overrides Function ModifyRow(ByVal r As DataRow) As Boolean
        ' The id and password are edited on the same Member row, keyed by No.
        Return EditWith(frmMemberIDManager.NewIDEditor(), CInt(r("No")))
    End Function
End Class
