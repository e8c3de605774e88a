Imports System.Data.SqlClient
Imports NControlLibrary

' 수강생 상세: 기본 정보, 탭별 목록, 왼쪽 목록(검색/출입), 출석 달력
Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills a DataTable from the query and parameters. On any error it reports with the form title
    ''' and student code and returns whatever was filled, often nothing, so callers just see no
    ''' rows.
    ''' </summary>
    Private Function GetTable(ByVal strSQL As String, ByVal ParamArray pa As SqlParameter()) As DataTable
        Dim dt As New DataTable
        Try
            ' Fill opens the shared strConn itself when it is closed and closes it again
            ' afterwards. The Finally Close makes sure it ends closed for the next user of
            ' strConn.
            Dim adp As New SqlDataAdapter(strSQL, strConn)
            adp.SelectCommand.Parameters.AddRange(pa)
            adp.Fill(dt)
        Catch ex As Exception
            ErrorReports(Me.Text & "(" & MemberCode & ")", ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Formats a database value as a short date, or returns empty for DBNull or anything not a
    ''' date. Every date cell below goes through it.
    ''' </summary>
    Private Function DateText(ByVal v As Object) As String
        If IsDBNull(v) OrElse Not IsDate(v) Then Return ""
        Return CDate(v).ToShortDateString
    End Function

#Region " 기본 정보 "

    ''' <summary>
    ''' Clears all header fields, the photo, the map address and every tab list, and shows status
    ''' image 0. Used when there is no student code or the code is not found.
    ''' </summary>
    Private Sub InitMemberDetail()
        For Each txt As TextBox In New TextBox() {txtCode, txtName, txtNickname, txtLevel, txtStudentDiv, txtSchool, txtGraduate, txtJobDiv, _
                                                  txtSex, txtBirth, txtLunar, txtEducard, txtJumin, txtTel, txtMobile, txtPMobile, txtEmail, _
                                                  txtAddress, txtRegdate, txtEnddate, txtRegreason, txtUncollect, txtMemo, txtPoint, txtEtc1, txtEtc2, txtEtc3}
            txt.Text = ""
        Next
        picMemberPhoto.Image = Nothing
        picMbrStatus.Image = imgStatus.Images(0)
        MapAddr1 = "" : MapAddr2 = ""
        btnViewMap.Enabled = False
        For Each lv As ListView In New ListView() {lvSubject, lvPayment, lvBook, lvAttend, lvCounsel, lvFamily, lvLicense, lvCar, lvExpire, lvExampleSchool}
            lv.Items.Clear()
        Next
    End Sub

    Public Sub UpdateMemberInfo()
        ' Nothing runs until isLoaded is set.
        If Not isLoaded Then Exit Sub
        If MemberCode.Length = 0 Then InitMemberDetail() : Exit Sub

        ' One query reads the Member row, the Etc fields (null when there is no Member_EtcInfo
        ' row), the summed subject unpaid amounts and the summed points; both sums default to 0.
        Dim dt As DataTable = GetTable("SELECT A.*, B.Etc1, B.Etc2, B.Etc3, " & _
                                       "(SELECT ISNULL(SUM(Uncollect), 0) FROM Member_Subject S WHERE S.Code=A.Code) AS SubjectUncollect, " & _
                                       "(SELECT ISNULL(SUM(RePoint), 0) FROM Member_Point P WHERE P.Code=A.Code) AS TotalPoint " & _
                                       "FROM Member A LEFT OUTER JOIN Member_EtcInfo B ON A.Code=B.Code WHERE A.Code=@Code", _
                                       New SqlParameter("@Code", MemberCode))
        ' A code with no Member row clears the screen the same way as an empty code.
        If dt.Rows.Count = 0 Then InitMemberDetail() : Exit Sub
        Dim r As DataRow = dt.Rows(0)

        txtCode.Text = MemberCode
        txtName.Text = r("Name").ToString
        txtNickname.Text = r("NickName").ToString
        txtLevel.Text = r("Level").ToString
        txtStudentDiv.Text = r("Student").ToString
        ' SchoolGrade is stored zero-based, and empty means no grade (-1). A stored 0 shows as
        ' "1학년" and a stored 2 as "3학년" after the school name.
        Dim grade As Integer = IIf(r("SchoolGrade").ToString.Length = 0, -1, Val(r("SchoolGrade") & ""))
        txtSchool.Text = (r("SchoolName").ToString & IIf(grade >= 0, " " & (grade + 1) & "학년", "")).Trim
        txtGraduate.Text = r("Graduate").ToString
        txtJobDiv.Text = r("Job").ToString
        txtSex.Text = r("Sex").ToString
        ' The year prefix appears only when BirthYear is positive: year Y gives "Y/" before the
        ' BirthDay text, otherwise BirthDay alone.
        txtBirth.Text = IIf(Val(r("BirthYear") & "") > 0, r("BirthYear") & "/", "") & r("BirthDay").ToString
        txtLunar.Text = IIf(CBool(r("Lunar")), "음력", "양력")
        txtEducard.Text = r("EduCard").ToString
        ' 주민번호는 ETC_JUMIN_VIEW가 꺼져 있으면 가린다.
        txtJumin.PasswordChar = IIf(VARS.ETC_JUMIN_VIEW, Nothing, "*"c)
        txtJumin.Text = r("Jumin").ToString
        txtTel.Text = r("Tel").ToString
        txtMobile.Text = r("Mobile1").ToString
        txtPMobile.Text = r("Mobile2").ToString
        txtEmail.Text = r("Email").ToString
        ' Zip and both address lines are joined with spaces and trimmed, so missing parts leave no
        ' leading or trailing space.
        txtAddress.Text = (r("Zip").ToString.Trim & " " & r("Address1").ToString.Trim & " " & r("Address2").ToString.Trim).Trim
        MapAddr1 = r("Address1").ToString
        MapAddr2 = r("Address2").ToString
        ' The map button is enabled only when the first address line is not blank.
        btnViewMap.Enabled = MapAddr1.Trim.Length > 0
        txtRegdate.Text = DateText(r("RegDate"))
        txtEnddate.Text = DateText(r("EndDate"))
        txtRegreason.Text = r("RegReason").ToString
        ' The shown unpaid amount is the member's own Uncollect plus the summed subject Uncollect:
        ' 10,000 and 25,000 show "35,000". Without the pay permission the box is blanked.
        If VARS.PERMIT_MEMBERPAY Then
            txtUncollect.Text = NPASS.FormatComma(CLng(Val(r("Uncollect") & "")) + CLng(Val(r("SubjectUncollect") & "")))
        Else
            txtUncollect.Text = ""
        End If
        ' Without PERMIT_MEMBERMEMO this method leaves txtMemo untouched.
        If VARS.PERMIT_MEMBERMEMO Then txtMemo.Text = r("Memo").ToString
        ' TotalPoint is the summed RePoint, 0 when there are no point rows.
        txtPoint.Text = NPASS.FormatComma(r("TotalPoint"))
        txtEtc1.Text = r("Etc1").ToString
        txtEtc2.Text = r("Etc2").ToString
        txtEtc3.Text = r("Etc3").ToString

        ' 상태 그림: 0 정상, 1 미등록, 2 퇴원, 3 연기, 4 미납
        Select Case r("Status").ToString
            Case "정상" : MemberStatus = 0
            Case "미등록" : MemberStatus = 1
            Case "퇴원", "퇴교" : MemberStatus = 2
            Case "연기" : MemberStatus = 3
            Case Else : MemberStatus = 4
        End Select
        ' A normal student with a summed subject unpaid amount above 0 is shown with the unpaid
        ' image (4) instead.
        If MemberStatus = 0 AndAlso Val(r("SubjectUncollect") & "") > 0 Then MemberStatus = 4
        ' The index is checked against the image list, so a shorter list keeps the previous image
        ' rather than throwing.
        If MemberStatus < imgStatus.Images.Count Then picMbrStatus.Image = imgStatus.Images(MemberStatus)

        ' The photo is loaded last, through MEMBERSTATUS.ReturnMemberPhoto.
        picMemberPhoto.Image = Global.Velsaza.MEMBERSTATUS.ReturnMemberPhoto(MemberCode)
    End Sub

    ''' <summary>
    ''' 보이는 탭만 읽는다(탭을 바꾸면 tabMember_SelectedIndexChanged가 다시 부른다).
    ''' </summary>
    Public Sub UpdateMemberDetail()
        ' Requires a loaded form, a chosen student and a selected tab. The tab's Name decides
        ' which single list is read; other tab names read nothing.
        If Not isLoaded Then Exit Sub
        If MemberCode.Length = 0 Then Exit Sub
        If tabMember.SelectedTab Is Nothing Then Exit Sub
        Select Case tabMember.SelectedTab.Name
            Case "tabSubject" : UpdateMemberDetail_Subject()
            Case "tabPayment" : UpdateMemberDetail_Payment()
            Case "tabBook" : UpdateMemberDetail_Book()
            Case "tabSms" : UpdateMemberDetail_SMS()
            ' The attendance tab rebuilds the calendar, which also reads that month's records and
            ' the notice memo.
            Case "tabAttend" : InitCalendar()
            Case "tabCounsel"
                ' The counsel tab shows either the caller-ID list or the counsel records,
                ' depending on rdoViewCID.
                If rdoViewCID.Checked Then UpdateMemberDetail_CidList() Else UpdateMemberDetail_Counsel()
            Case "tabExampleSchool" : UpdateMemberDetail_ExampleScore()
            Case "tabFamily" : UpdateMemberDetail_Family()
            Case "tabLicense" : UpdateMemberDetail_License()
            Case "tabCar" : UpdateMemberDetail_Car()
            Case "tabExpire" : UpdateMemberDetail_Expire()
        End Select
    End Sub

    Private Sub tabMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabMember.SelectedIndexChanged
        UpdateMemberDetail()
    End Sub

#End Region

#Region " 탭별 목록 "

    Private Sub UpdateMemberDetail_Subject()
        Dim strSQL As String = "SELECT No, Status, Subject, Teacher, Class, Price, PayDate, PriceNum, PriceDiv, Uncollect, SubjectMemo " & _
                               "FROM Member_Subject WHERE Code=@Code "
        ' Finished ('종료') subjects are hidden unless chkIsViewSubject is checked. Sorting is by
        ' status text, then newest No first.
        If chkIsViewSubject.Checked = False Then strSQL &= "AND Status<>'종료' "
        strSQL &= "ORDER BY Status, No DESC"
        Dim dt As DataTable = GetTable(strSQL, New SqlParameter("@Code", MemberCode))
        lvSubject.BeginUpdate()
        lvSubject.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvSubject.Items.Add(r("Status").ToString)
                ' Tag keeps the Member_Subject No of the row.
                .Tag = r("No")
                .SubItems.Add(r("Subject").ToString)
                .SubItems.Add(r("Teacher").ToString)
                .SubItems.Add(r("Class").ToString)
                .SubItems.Add(NPASS.FormatComma(r("Price")))
                .SubItems.Add(DateText(r("PayDate")))
                ' The count column shows PriceNum only when PriceDiv is true.
                .SubItems.Add(IIf(CBool(r("PriceDiv")), r("PriceNum").ToString, ""))
                .SubItems.Add(NPASS.FormatComma(r("Uncollect")))
                .SubItems.Add(r("SubjectMemo").ToString)
                ' Finished subjects can appear only when the box is checked, and are greyed.
                If r("Status").ToString = "종료" Then .ForeColor = Color.Gray
            End With
        Next
        lvSubject.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_Payment()
        Dim strSQL As String = "SELECT No, PriceTitle, Subject, PayDiv, PayCard, Payment, PayYear, PayMonth, PayDate, RefundSubject, UserID " & _
                               "FROM VW_GET_PAYMENT WHERE Code=@Code AND PayDate >= @SDate AND PayDate < @EDate "
        ' 구분 필터: 수강료, 교재비, 원서비, 교구비, 그 밖의 항목(기타)
        Dim titles As New List(Of String)
        ' The tuition box also brings in refunds ('환불').
        If chkViewPrice.Checked Then titles.Add("'수강료'") : titles.Add("'환불'")
        If chkViewBookPrice.Checked Then titles.Add("'교재비'")
        If chkViewExamPrice.Checked Then titles.Add("'원서비'")
        If chkViewToolPrice.Checked Then titles.Add("'교구비'")
        ' With 기타 checked, rows pass when their title is none of the five known titles, or is one
        ' of the checked ones. For example, 기타 plus 교재비 gives NOT IN (...) OR PriceTitle IN
        ' ('교재비').
        If chkViewEtcPrice.Checked Then
            strSQL &= "AND (PriceTitle NOT IN ('수강료', '환불', '교재비', '원서비', '교구비') " & _
                      IIf(titles.Count > 0, "OR PriceTitle IN (" & String.Join(", ", titles.ToArray) & ")", "") & ") "
        ElseIf titles.Count > 0 Then
            strSQL &= "AND PriceTitle IN (" & String.Join(", ", titles.ToArray) & ") "
        Else
            ' With no box checked, 1=0 returns no rows rather than all of them.
            strSQL &= "AND 1=0 "
        End If
        ' The keyword matches subject or title anywhere. @Keyword is passed even when empty and
        ' unused.
        If txtPaymentKeyword.Text.Trim.Length > 0 Then strSQL &= "AND (Subject LIKE @Keyword OR PriceTitle LIKE @Keyword) "
        strSQL &= "ORDER BY PayDate DESC, PayMonth DESC"
        Dim dt As DataTable = GetTable(strSQL, New SqlParameter("@Code", MemberCode), _
                                       New SqlParameter("@SDate", dtpPayStart.Value.Date), _
                                       New SqlParameter("@EDate", dtpPayEnd.Value.Date.AddDays(1)), _
                                       New SqlParameter("@Keyword", "%" & txtPaymentKeyword.Text.Trim & "%"))
        lvPayment.BeginUpdate()
        lvPayment.Items.Clear()
        For Each r As DataRow In dt.Rows
            ' Image 1 marks refunds; every other title gets 0.
            Dim itm As ListViewItem = lvPayment.Items.Add(r("PriceTitle").ToString, IIf(r("PriceTitle").ToString = "환불", 1, 0))
            ' With this off, the blue or red colour applies only to the title cell and the
            ' sub-items keep their own style.
            itm.UseItemStyleForSubItems = False
            Select Case r("PriceTitle").ToString
                Case "수강료" : itm.ForeColor = Color.Blue
                Case "환불" : itm.ForeColor = Color.Red
            End Select
            itm.SubItems.Add(DateText(r("PayDate")))
            ' Refund rows show the refunded subject instead of Subject.
            itm.SubItems.Add(IIf(r("PriceTitle").ToString = "환불", r("RefundSubject").ToString, r("Subject").ToString))
            itm.SubItems.Add(NPASS.FormatComma(r("Payment")))
            ' The month is shown as "N월" only when PayMonth is above 0.
            itm.SubItems.Add(IIf(Val(r("PayMonth") & "") > 0, r("PayMonth").ToString & "월", ""))
            itm.SubItems.Add((r("PayDiv").ToString & " " & r("PayCard").ToString).Trim)
            itm.SubItems.Add(r("UserID").ToString)
            ' 숨은 칸(Columns.Count): 납부 번호, 교재비는 교재 번호
            itm.SubItems.Add(r("No").ToString)
        Next
        lvPayment.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_Book()
        Dim dt As DataTable = GetTable("SELECT Idx, BookTitle, LendDiv, Status, BookPrice, PayStatus, PayDiv, RegDate, PayDate " & _
                                       "FROM Member_BookLending WHERE Code=@Code ORDER BY RegDate DESC, Idx DESC", _
                                       New SqlParameter("@Code", MemberCode))
        lvBook.BeginUpdate()
        lvBook.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvBook.Items.Add(r("BookTitle").ToString)
                .SubItems.Add(r("Status").ToString)
                .SubItems.Add(NPASS.FormatComma(r("BookPrice")))
                .SubItems.Add(r("PayStatus").ToString)
                .SubItems.Add(r("PayDiv").ToString)
                .SubItems.Add(DateText(r("RegDate")))
                ' The pay date is shown only for fully paid ('완납') rows.
                .SubItems.Add(IIf(r("PayStatus").ToString = "완납", DateText(r("PayDate")), ""))
                .SubItems.Add(r("Idx").ToString)
                ' Unpaid ('미납') rows are drawn in red.
                If r("PayStatus").ToString = "미납" Then .ForeColor = Color.Red
            End With
        Next
        lvBook.EndUpdate()
        ' Runs the selection handler once after the rebuild, since clearing the items leaves
        ' nothing selected.
        lvBook_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub UpdateMemberDetail_ExampleScore()
        If MemberCode.Length = 0 Then Exit Sub
        ' 학교 성적은 학년도(연), 학원 시험은 월 단위로 본다.
        Dim strSQL As String = "SELECT no, ExampleName, TotalScore, AvgScore, Grade, Ranking, TotalMember, ExampleDate " & _
                               "FROM Member_Example WHERE Code=@Code AND ExampleDiv=@Div AND YEAR(ExampleDate)=@Year "
        ' The school view (@Div 0) filters by year only. The academy view (@Div 1) also filters by
        ' dtpScoreDate's month; @Month is sent either way.
        If rdoViewExampleSchool.Checked = False Then strSQL &= "AND MONTH(ExampleDate)=@Month "
        strSQL &= "ORDER BY ExampleDate DESC"
        Dim dt As DataTable = GetTable(strSQL, New SqlParameter("@Code", MemberCode), _
                                       New SqlParameter("@Div", IIf(rdoViewExampleSchool.Checked, 0, 1)), _
                                       New SqlParameter("@Year", dtpScoreDate.Value.Year), New SqlParameter("@Month", dtpScoreDate.Value.Month))
        lvExampleSchool.BeginUpdate()
        lvExampleSchool.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvExampleSchool.Items.Add(r("ExampleName").ToString)
                .SubItems.Add(r("TotalScore").ToString)
                .SubItems.Add(r("AvgScore").ToString)
                .SubItems.Add(r("Grade").ToString)
                .SubItems.Add(r("Ranking").ToString)
                .SubItems.Add(r("TotalMember").ToString)
                .SubItems.Add(DateText(r("ExampleDate")))
                .SubItems.Add(r("no").ToString)
            End With
        Next
        lvExampleSchool.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_Family()
        ' Family rows in insertion order, with the row key no in the last sub-item like the other
        ' tab lists.
        Dim dt As DataTable = GetTable("SELECT no, f_realation, f_name, f_birthday, f_mobile, f_job, f_email FROM Member_Family WHERE Code=@Code ORDER BY no", _
                                       New SqlParameter("@Code", MemberCode))
        lvFamily.BeginUpdate()
        lvFamily.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvFamily.Items.Add(r("f_realation").ToString)
                .SubItems.Add(r("f_name").ToString)
                .SubItems.Add(r("f_birthday").ToString)
                .SubItems.Add(r("f_mobile").ToString)
                .SubItems.Add(r("f_job").ToString)
                .SubItems.Add(r("f_email").ToString)
                .SubItems.Add(r("no").ToString)
            End With
        Next
        lvFamily.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_License()
        Dim dt As DataTable = GetTable("SELECT no, LicenseDiv, LicenseTitle, LicenseLevel, PubDecide, RegDate, TestDate, AnnDate, BonusPointLicense " & _
                                       "FROM Member_License WHERE Code=@Code ORDER BY RegDate DESC", New SqlParameter("@Code", MemberCode))
        lvLicense.BeginUpdate()
        lvLicense.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvLicense.Items.Add(r("LicenseDiv").ToString)
                ' Title and level are joined and trimmed, so an empty level leaves no trailing
                ' space.
                .SubItems.Add((r("LicenseTitle").ToString & " " & r("LicenseLevel").ToString).Trim)
                .SubItems.Add(r("PubDecide").ToString)
                .SubItems.Add(DateText(r("RegDate")))
                .SubItems.Add(DateText(r("TestDate")))
                .SubItems.Add(DateText(r("AnnDate")))
                .SubItems.Add(NPASS.FormatComma(r("BonusPointLicense")))
                .SubItems.Add(r("no").ToString)
            End With
        Next
        lvLicense.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_Car()
        ' frmMemberCarAdd writes CarTime as zero-padded HH:mm, so within a kind the rows sort in
        ' time order.
        Dim dt As DataTable = GetTable("SELECT no, CarDiv, CarName, CarTime, CarPlace, CarWeekday, Memo FROM Member_Car WHERE Code=@Code ORDER BY CarDiv, CarTime", _
                                       New SqlParameter("@Code", MemberCode))
        lvCar.BeginUpdate()
        lvCar.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvCar.Items.Add(r("CarDiv").ToString)
                .SubItems.Add(r("CarName").ToString)
                .SubItems.Add(r("CarTime").ToString)
                .SubItems.Add(r("CarPlace").ToString)
                .SubItems.Add(r("CarWeekday").ToString)
                .SubItems.Add(r("Memo").ToString)
                .SubItems.Add(r("no").ToString)
            End With
        Next
        lvCar.EndUpdate()
    End Sub

    Private Sub UpdateMemberDetail_Expire()
        ' Newest requests first, ties broken by the higher No.
        Dim dt As DataTable = GetTable("SELECT No, ExpireDiv, RegDate, Subject, Reason, StartDate, EndDate, ExpireTerm, UserID " & _
                                       "FROM Member_Expire WHERE Code=@Code ORDER BY RegDate DESC, No DESC", New SqlParameter("@Code", MemberCode))
        lvExpire.BeginUpdate()
        lvExpire.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvExpire.Items.Add(r("ExpireDiv").ToString)
                .SubItems.Add(DateText(r("RegDate")))
                .SubItems.Add(r("Subject").ToString)
                .SubItems.Add(r("Reason").ToString)
                .SubItems.Add(DateText(r("StartDate")))
                .SubItems.Add(DateText(r("EndDate")))
                .SubItems.Add(r("ExpireTerm").ToString)
                .SubItems.Add(r("UserID").ToString)
                .SubItems.Add(r("No").ToString)
            End With
        Next
        lvExpire.EndUpdate()
    End Sub

#End Region

#Region " 왼쪽 목록: 검색, 출입 "

    ''' <summary>
    ''' Matches the keyword anywhere in name, code, either mobile or phone. An empty keyword gives
    ''' "%%", which lists every member.
    ''' </summary>
    Public Sub UpdateMemberSearch()
        Dim strSQL As String = "SELECT Code, Name, Mobile1, Mobile2 FROM Member WHERE (Name LIKE @Keyword OR Code LIKE @Keyword " & _
                               "OR Mobile1 LIKE @Keyword OR Mobile2 LIKE @Keyword OR Tel LIKE @Keyword) "
        Dim strStatus As String = ""
        ' The status filter applies only when the selected item is a clsMyList with non-empty
        ' CodeData; anything else means all statuses.
        If cboSearchMemberDiv.SelectedItem IsNot Nothing AndAlso TypeOf cboSearchMemberDiv.SelectedItem Is VARS.clsMyList Then
            strStatus = CType(cboSearchMemberDiv.SelectedItem, VARS.clsMyList).CodeData
        End If
        If strStatus <> "" Then strSQL &= "AND Status=@Status "
        strSQL &= "ORDER BY Name"
        ' @Status is always passed, but the SQL refers to it only when a status was chosen.
        Dim dt As DataTable = GetTable(strSQL, New SqlParameter("@Keyword", "%" & txtKeyword.Text.Trim & "%"), New SqlParameter("@Status", strStatus))
        lvSearch.BeginUpdate()
        lvSearch.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvSearch.Items.Add(r("Code").ToString)
                .SubItems.Add(r("Name").ToString)
                .SubItems.Add(r("Mobile1").ToString)
                .SubItems.Add(r("Mobile2").ToString)
                ' If the current student is among the results, their row is selected again.
                If r("Code").ToString = MemberCode Then .Selected = True
            End With
        Next
        lvSearch.EndUpdate()
    End Sub

    ''' <summary>
    ''' One row per student with any Attend record on the chosen day: the earliest arrival
    ''' (AttendDiv 0) and the latest leave (AttendDiv 1). The results are the MIN and MAX of the
    ''' result text, taken separately from the times.
    ''' </summary>
    Private Sub UpdateMemberAttendList()
        If Not isLoaded Then Exit Sub
        ' 그 날 등원/귀가한 학생: 규정 시각(시간표)과 실제 시각
        Dim dt As DataTable = GetTable("SELECT A.Code, A.Name, A.Mobile1, A.Mobile2, " & _
                                       "MIN(CASE WHEN D.AttendDiv=0 THEN D.Attend END) AS InTime, " & _
                                       "MAX(CASE WHEN D.AttendDiv=1 THEN D.Attend END) AS OutTime, " & _
                                       "MIN(CASE WHEN D.AttendDiv=0 THEN D.AttendResult END) AS InResult, " & _
                                       "MAX(CASE WHEN D.AttendDiv=1 THEN D.AttendResult END) AS OutResult " & _
                                       "FROM Member A JOIN Attend D ON A.Code=D.Code " & _
                                       "WHERE D.Attend >= @SDate AND D.Attend < @EDate " & _
                                       "GROUP BY A.Code, A.Name, A.Mobile1, A.Mobile2 ORDER BY A.Name", _
                                       New SqlParameter("@SDate", dtpAttendListDate.Value.Date), New SqlParameter("@EDate", dtpAttendListDate.Value.Date.AddDays(1)))
        lvAttendList.BeginUpdate()
        lvAttendList.Items.Clear()
        For Each r As DataRow In dt.Rows
            With lvAttendList.Items.Add(r("Name").ToString)
                .SubItems.Add(r("InResult").ToString)
                ' Times are shown as HH:mm, blank when the student has no record of that kind that
                ' day.
                .SubItems.Add(IIf(IsDBNull(r("InTime")), "", Format(r("InTime"), "HH:mm")))
                .SubItems.Add(r("OutResult").ToString)
                .SubItems.Add(IIf(IsDBNull(r("OutTime")), "", Format(r("OutTime"), "HH:mm")))
                ' The code sits in sub-item 5, which lvAttendList_SelectedIndexChanged reads.
                .SubItems.Add(r("Code").ToString)
                .SubItems.Add(r("Mobile1").ToString)
                .SubItems.Add(r("Mobile2").ToString)
            End With
        Next
        lvAttendList.EndUpdate()
    End Sub

    ''' <summary>
    ''' Each of the three lists sets MemberCode from its selection, then reloads the header and the
    ''' current tab. An empty selection, such as while a list is cleared, is ignored.
    ''' </summary>
    Private Sub lvMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember.SelectedIndexChanged
        If lvMember.SelectedItems.Count = 0 Then Exit Sub
        MemberCode = lvMember.SelectedItems(0).SubItems(0).Text
        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub

    Private Sub lvSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSearch.SelectedIndexChanged
        If lvSearch.SelectedItems.Count = 0 Then Exit Sub
        MemberCode = lvSearch.SelectedItems(0).SubItems(0).Text
        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub

    Private Sub lvAttendList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAttendList.SelectedIndexChanged
        If lvAttendList.SelectedItems.Count = 0 Then Exit Sub
        ' In this list the code is in sub-item 5, not in the first column as in the other two
        ' lists.
        MemberCode = lvAttendList.SelectedItems(0).SubItems(5).Text
        UpdateMemberInfo()
        UpdateMemberDetail()
    End Sub

    Private Sub btnAttendListPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendListPrev.Click
        ' Changing the date raises ValueChanged, which reloads the list.
        dtpAttendListDate.Value = dtpAttendListDate.Value.AddDays(-1)
    End Sub

    Private Sub btnAttendListNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendListNext.Click
        dtpAttendListDate.Value = dtpAttendListDate.Value.AddDays(1)
    End Sub

    Private Sub dtpAttendListDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpAttendListDate.ValueChanged
        UpdateMemberAttendList()
    End Sub

#End Region

#Region " 출석 달력 "

    ''' <summary>
    ''' 달력 칸(7열 x 7행: 0~6 요일 머리, 7~48 날짜)을 pnlContent 위에 만든다.
    ''' </summary>
    Private Sub GeneCalendar()
        Dim weekNames() As String = {"일", "월", "화", "수", "목", "금", "토"}
        pnlContent.SuspendLayout()
        ' Builds 49 cells: 0 to 6 are weekday headers and 7 to 48 are six weeks of days. Each
        ' control's Tag holds the cell index, so one click handler serves the panel, day label and
        ' mark.
        For i As Integer = 0 To 48
            pnlDayContent(i) = New Panel
            pnlDayContent(i).Parent = pnlContent
            pnlDayContent(i).BorderStyle = BorderStyle.FixedSingle
            pnlDayContent(i).BackColor = Color.White
            pnlDayContent(i).Tag = i
            lblDay(i) = New Label
            lblDay(i).Parent = pnlDayContent(i)
            lblDay(i).Dock = DockStyle.Top
            lblDay(i).Height = 14
            lblDay(i).Tag = i
            picAttend(i) = New Label
            picAttend(i).Parent = pnlDayContent(i)
            picAttend(i).Dock = DockStyle.Fill
            ' picAttend is a Label showing an image from imgAttendTextIcon. ImageIndex -1 means no
            ' mark.
            picAttend(i).ImageList = imgAttendTextIcon
            picAttend(i).ImageAlign = ContentAlignment.MiddleCenter
            picAttend(i).ImageIndex = -1
            picAttend(i).Tag = i
            ' Header cells fill with the weekday name, with Sunday in red and Saturday in blue.
            ' They get no click handler and no mark.
            If i < 7 Then
                ' 요일 머리
                lblDay(i).Dock = DockStyle.Fill
                lblDay(i).TextAlign = ContentAlignment.MiddleCenter
                lblDay(i).Text = weekNames(i)
                lblDay(i).BackColor = Color.Gainsboro
                lblDay(i).ForeColor = IIf(i = 0, Color.Red, IIf(i = 6, Color.Blue, Color.Black))
                picAttend(i).Visible = False
            Else
                ' Day cells react to clicks on the panel, the day label or the mark.
                AddHandler pnlDayContent(i).Click, AddressOf CalendarCell_Click
                AddHandler lblDay(i).Click, AddressOf CalendarCell_Click
                AddHandler picAttend(i).Click, AddressOf CalendarCell_Click
            End If
        Next
        pnlContent.ResumeLayout()
    End Sub

    Private Sub ResizingCalendar()
        ' Does nothing until GeneCalendar has created the cells.
        If pnlDayContent(0) Is Nothing Then Exit Sub
        ' The width is split into 7 columns, and the height minus the 20-pixel header into 6 rows,
        ' each at least 10. A 700x320 panel gives 100x50 cells, and cell 15 (week 1, column 1)
        ' lands at (100, 70).
        Dim w As Integer = Math.Max(pnlContent.ClientSize.Width \ 7, 10)
        Dim h As Integer = Math.Max((pnlContent.ClientSize.Height - 20) \ 6, 10)
        For i As Integer = 0 To 48
            If i < 7 Then
                pnlDayContent(i).SetBounds((i Mod 7) * w, 0, w, 20)
            Else
                pnlDayContent(i).SetBounds((i Mod 7) * w, 20 + ((i \ 7) - 1) * h, w, h)
            End If
        Next
    End Sub

    Private Sub pnlContent_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlContent.Resize
        ResizingCalendar()
    End Sub

    ''' <summary>
    ''' 날짜 칸을 누르면 그 날짜를 고른다(CurrentIndex, dtpAttendDate). ucMemberAttend가 그 날짜로 출석을 넣는다.
    ''' </summary>
    Private Sub CalendarCell_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' All three controls of a cell report the same index through Tag. Blank cells outside the
        ' month are ignored.
        Dim idx As Integer = CInt(CType(sender, Control).Tag)
        If lblDay(idx).Text.Length = 0 Then Exit Sub
        ' CurrentIndex 0 means no day is chosen yet, since 0 is a header cell. The previous cell
        ' is reset only if it is still khaki.
        If CurrentIndex > 0 AndAlso pnlDayContent(CurrentIndex).BackColor = Color.Khaki Then
            pnlDayContent(CurrentIndex).BackColor = Color.White
        End If
        CurrentIndex = idx
        pnlDayContent(idx).BackColor = Color.Khaki
        ' Keeps the shown year and month and sets the clicked day at the current clock time.
        ' Clicking "15" sets day 15 at the current hour, minute and second.
        dtpAttendDate.Value = New Date(dtpAttendDate.Value.Year, dtpAttendDate.Value.Month, CInt(lblDay(idx).Text), Now.Hour, Now.Minute, Now.Second)
        txtAttDate.Text = dtpAttendDate.Value.ToLongDateString
    End Sub

    Private Sub InitCalendar()
        ' Requires the cells created by GeneCalendar.
        If pnlDayContent(7) Is Nothing Then Exit Sub
        CurrentIndex = 0
        ' Clears the day cells. Columns come from i Mod 7, and since index 7 begins a Sunday
        ' column, Sundays are red and Saturdays blue.
        For i As Integer = 7 To 48
            lblDay(i).Text = ""
            picAttend(i).ImageIndex = -1
            pnlDayContent(i).BackColor = Color.White
            Select Case i Mod 7
                Case 0 : lblDay(i).ForeColor = Color.Red
                Case 6 : lblDay(i).ForeColor = Color.Blue
                Case Else : lblDay(i).ForeColor = Color.Black
            End Select
        Next
        Dim y As Integer = dtpAttendDate.Value.Year, m As Integer = dtpAttendDate.Value.Month
        ' first is the cell of day 1. Weekday with Sunday first returns 1 to 7, so a month
        ' starting on Wednesday (4) gives 4-1+7 = 10. The highest cell, day 31 of a month starting
        ' on Saturday, is 13+30 = 43, within 48.
        Dim first As Integer = Weekday(New Date(y, m, 1), FirstDayOfWeek.Sunday) - 1 + 7
        For d As Integer = 1 To Date.DaysInMonth(y, m)
            lblDay(first + d - 1).Text = d
            ' Today's cell is tinted light cyan.
            If New Date(y, m, d) = Now.Date Then pnlDayContent(first + d - 1).BackColor = Color.LightCyan
        Next
        ' Without a student the grid shows dates only, and the record list is emptied.
        If MemberCode.Length = 0 Then lvAttend.Items.Clear() : Exit Sub

        ' Reads the month's records newest first. A null result counts as '출석'.
        Dim dt As DataTable = GetTable("SELECT No, DAY(Attend) AttDay, Attend, AttendDiv, ISNULL(AttendResult, '출석') AttendResult, AttendMemo " & _
                                       "FROM Attend WHERE Code=@Code AND YEAR(Attend)=@Year AND MONTH(Attend)=@Month ORDER BY Attend DESC", _
                                       New SqlParameter("@Code", MemberCode), New SqlParameter("@Year", y), New SqlParameter("@Month", m))
        lvAttend.BeginUpdate()
        lvAttend.Items.Clear()
        For Each r As DataRow In dt.Rows
            Dim state As String = r("AttendResult").ToString
            Dim cell As Integer = first + CInt(r("AttDay")) - 1
            ' 출석/귀가 0, 지각 1은 빈 칸만 채우고, 조퇴 2와 그 밖의 결과 3은 덮어쓴다.
            Select Case state
                ' Rows arrive newest first. So a day's mark is the oldest 조퇴 or other result when
                ' any exists, because those overwrite and the last applied wins; otherwise it is
                ' the newest 출석, 귀가 or 지각.
                Case "출석", "귀가" : If picAttend(cell).ImageIndex = -1 Then picAttend(cell).ImageIndex = 0
                Case "지각" : If picAttend(cell).ImageIndex = -1 Then picAttend(cell).ImageIndex = 1
                Case "조퇴" : picAttend(cell).ImageIndex = 2
                Case Else : picAttend(cell).ImageIndex = 3
            End Select
            ' List icon 0 is for 출석/지각, 1 for 귀가/조퇴, 2 for anything else. The day is padded to two
            ' digits, so 5 shows as "05일".
            With lvAttend.Items.Add(r("AttDay").ToString.PadLeft(2, "0") & "일", IIf(state = "출석" Or state = "지각", 0, IIf(state = "귀가" Or state = "조퇴", 1, 2)))
                ' The time is shown only for the four known results; others get "-".
                .SubItems.Add(IIf(state = "출석" Or state = "지각" Or state = "귀가" Or state = "조퇴", CDate(r("Attend")).ToLongTimeString, "-"))
                .SubItems.Add(state)
                .SubItems.Add(r("AttendMemo").ToString)
                .SubItems.Add(r("No").ToString)
            End With
        Next
        lvAttend.EndUpdate()

        ' 학원 알림 사항
        Dim dtMemo As DataTable = GetTable("SELECT AttendMemo FROM Member WHERE Code=@Code", New SqlParameter("@Code", MemberCode))
        ' If the student row is missing, the memo box keeps its previous text.
        If dtMemo.Rows.Count > 0 Then txtAttendMemo.Text = dtMemo.Rows(0)("AttendMemo").ToString
    End Sub

    Private Sub btnAttendPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendPrev.Click
        ' The month is changed and the calendar rebuilt explicitly. AddMonths clamps the day, so
        ' the 31st moving into a 30-day month becomes the 30th.
        dtpAttendDate.Value = dtpAttendDate.Value.AddMonths(-1)
        InitCalendar()
    End Sub

    Private Sub btnAttendNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendNext.Click
        dtpAttendDate.Value = dtpAttendDate.Value.AddMonths(1)
        InitCalendar()
    End Sub

    Private Sub rdoView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoView1.CheckedChanged, rdoView2.CheckedChanged, rdoView3.CheckedChanged
        ' Exactly one of the calendar, the list or the memo panel is visible, following the three
        ' radio buttons.
        pnlContent.Visible = rdoView1.Checked
        lvAttend.Visible = rdoView2.Checked
        pnlAttendMemo.Visible = rdoView3.Checked
    End Sub

    Private Sub btnAttendMemoSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttendMemoSave.Click
        If MemberCode.Length = 0 Then MsgBox("수강생을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        ' Uses the shared strConn and cmdSQL. The parameters are cleared first because cmdSQL
        ' keeps those of its previous use.
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "UPDATE Member SET AttendMemo=@AttendMemo WHERE Code=@Code"
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@AttendMemo", SqlDbType.VarChar).Value = txtAttendMemo.Text
            cmdSQL.Parameters.Add("@Code", SqlDbType.VarChar).Value = MemberCode
            cmdSQL.ExecuteNonQuery()
            ShowMsg("학원 알림 사항이 저장되었습니다.", MsgStyle.Success)
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub txtAttendMemo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttendMemo.GotFocus
        ' KeyPreview is off while typing so form-level key handling does not take the memo's keys;
        ' Leave turns it back on.
        Me.KeyPreview = False
    End Sub

    Private Sub txtAttendMemo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAttendMemo.Leave
        Me.KeyPreview = True
    End Sub

#End Region

End Class
