' Lists former members (those with an end date) and shows one selected member's details on the
' tabs of the overview form. Loading applies default search filters and runs the first search,
' then enables or hides controls according to the permission levels. UpdateMemberList fills
' lvMember from a stored procedure, and selecting a row stores the code in the shared MemberCode
' field. UpdateMemberInfo then reads the member's details and loads only the data for the tab that
' is currently selected. Changing tabs calls UpdateMemberInfo again for the same MemberCode.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports NControlLibrary
Imports ValreTra
Imports System.Web
Imports System.Security.Cryptography



Partial Public Class frmOverMember
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column widths are handled with the "close" argument here, while loading uses an empty
    ''' argument as its final step.
    ''' </summary>
    Private Sub frmOverMember_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        lfnListViewColumnSizeChange("close")
    End Sub

    ''' <summary>
    ''' Sets the default filters before the first UpdateMemberList call, because that search reads
    ''' the subject, date, reason and keyword controls.
    ''' </summary>
    Private Sub frmOverMember_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        fnAddWorking("[실행] " & Me.Text)
        COMMONFUNCTION.UpdateSubjectList(cboSubjectList, True)
        ' The default end-date window covers the last three months up to now.
        dtpEnddateStart.Value = Now.AddMonths(-3)
        dtpEnddateEnd.Value = Now
        COMMONFUNCTION.UpdateEndReason(cboEndReason)

        cboSex.SelectedIndex = 0
        cboLunar.SelectedIndex = 0

        GeneCalendar()
        UpdateMemberList(lvMember, 0)

        ' 사진 조정
        Select Case VARS.ETC_PHOTO_VIEW
            ' A photo view setting of 0 centers the image without scaling, and 1 stretches it to
            ' the box. Any other value leaves the designer's size mode in place.
            Case 0
                picMemberPhoto.SizeMode = PictureBoxSizeMode.CenterImage
            Case 1
                picMemberPhoto.SizeMode = PictureBoxSizeMode.StretchImage
        End Select

        ' ======= 퇴원생 이용권한
        If VARS.PERMIT_LEVEL < 0 Then
            ucMemberRemove.Enabled = False
            ucSubjectAdd.Enabled = False
            ucSmsDeny.Enabled = False
            ucMemberUnReg.Enabled = False
            ucCounsel.Enabled = False
            ucSubjectAdd.Enabled = False
            ucCounsel.Enabled = False
            ucPhotoChange.Enabled = False

            btnCardModify.Visible = False
            btnLevelUp.Visible = False

        End If

        If VARS.PERMIT_LEVEL < 1 Then
            ucMemberModify.Enabled = False
            ucMemberRemove.Enabled = False
            btnSubjectChange.Visible = False
            btnSubjectEnd.Visible = False
            btnSubjectRemove.Visible = False
            ucMemberModify.Enabled = False
            ucMemberOverModify.Enabled = False
            ucMemberRemove.Enabled = False
            btnSubjectRemove.Enabled = False
            btnBookReturn.Visible = False
            btnBookModify.Visible = False
            btnBookRemove.Visible = False
        End If
        ' Without payment permission, the payment and book tabs are disposed. This removes them
        ' from tabMember, so their names can never match SelectedTab in UpdateMemberInfo.
        If VARS.PERMIT_MEMBERPAY = False Then
            ucPaymentAdd.Enabled = False
            ucRefund.Enabled = False
            btnUncollectModify.Enabled = False
            Me.tabPayment.Dispose()
            Me.tabBook.Dispose()

        End If
        If VARS.PERMIT_PAYMODIFY = False Then
            btnPayModify.Visible = False
            btnPayRemove.Visible = False
        End If
        If VARS.PERMIT_SMS = False Then
            ucSMS.Enabled = False
        End If
        ' The Excel buttons follow the permission value directly, so they can be enabled as well
        ' as disabled.
        btnSubjectExcel.Enabled = VARS.PERMIT_EXCEL
        ucExcelOutput.Enabled = VARS.PERMIT_EXCEL

        If VARS.PERMIT_PRINT = False Then
            ucMemberCard.Enabled = False
        End If
        If VARS.PERMIT_MEMBERMEMO = False Then
            txtMemo.Enabled = False
        End If

        lfnListViewColumnSizeChange("")
    End Sub

	''' <summary>
	''' Runs the search in two phases. The first fills dtDataTable and closes the connection. The
	''' second rebuilds the list from that table. If the query fails, the error is reported and the
	''' list is rebuilt from whatever the cleared table holds.
	''' </summary>
	Private Sub UpdateMemberList(ByVal lvListItem As System.Windows.Forms.ListView, ByVal intSelectedIdx As Integer)
		Dim intMF As Integer = -1
		Dim intMemberCount As Integer
		'1=여자, 0=남자 지정
		Dim intSex As Short = 0
		Dim strPreCode As String = ""
		Me.Cursor = Cursors.WaitCursor
        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SELECT_Member_For_OverMember"
            With cmdSQL.Parameters
                .Clear()
                .Add("@SubjectName", SqlDbType.VarChar).Value = fnComboCodeData(cboSubjectList)
                ' AllTF is true when the end-date checkbox is unchecked, which tells the procedure
                ' to ignore the date range.
                .Add("@AllTF", SqlDbType.Bit).Value = Not chkEnddate.Checked
                .Add("@LastSubjectTF", SqlDbType.Bit).Value = chkLastSubjectTF.Checked
                .Add("@EndDateStart", SqlDbType.DateTime).Value = fnGetDateStart(dtpEnddateStart.Value)
                .Add("@EndDateEnd", SqlDbType.DateTime).Value = fnGetDateEnd(dtpEnddateEnd.Value)
                .Add("@EndReason", SqlDbType.VarChar).Value = fnComboCodeData(cboEndReason)
                .Add("@Keyword", SqlDbType.VarChar).Value = txtKeyword.Text
            End With
            da.SelectCommand = cmdSQL
            ' The shared table is cleared before Fill so that old search rows are not appended to
            ' new ones.
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)
        Catch excpErr As Exception
            fnErrorReports(Me.Text, excpErr)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Try

            Me.Cursor = Cursors.WaitCursor
            lvListItem.BeginUpdate()
            Try
            ' isListUpdating stays raised for the whole rebuild. The inner Finally lowers it and
            ' ends the update even if adding an item throws.
            isListUpdating = True
            lvListItem.Items.Clear()
            Dim drNew As DataRow
            Dim strSubitem As String

            If dtDataTable.Rows.Count > 0 Then
                For Each drNew In dtDataTable.Rows
                    ' Only consecutive rows with the same Code are merged into one item, so this
                    ' relies on the procedure returning rows grouped by code. For example, codes
                    ' A, A, B give two items, but A, B, A gives three.
                    If strPreCode <> drNew("Code") Then
                        ' The sex value picks the image index: 0 for male and 1 for anything else,
                        ' which matches the field comment's 1=female, 0=male.
                        If drNew("Sex") = "남자" Then
                            intSex = 0
                        Else
                            intSex = 1
                        End If

                        With lvMember.Items.Add(drNew("code"), intSex)
                            .Tag = drNew("code")
                            .SubItems.Add(drNew("Name"))
                            .SubItems.Add(drNew("EndReason").ToString)
                            .SubItems.Add(CDate(drNew("RegDate")).ToString("yyyy-MM-dd"))
                            If IsDBNull(drNew("EndDate")) Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(CDate(drNew("EndDate")).ToShortDateString)
                            End If
                            .SubItems.Add(drNew("Tel").ToString)
                            .SubItems.Add(drNew("Mobile1").ToString)
                            .SubItems.Add(drNew("Mobile2").ToString)
                            .SubItems.Add(drNew("NickName").ToString)
                            .SubItems.Add(drNew("Level").ToString)
                            .SubItems.Add(drNew("EndMemo").ToString)
                        End With
                        ' Remembers the code just added, so the next row is skipped when it
                        ' belongs to the same member.
                        strPreCode = drNew("Code")
                    End If

                Next
            End If

            Finally
                isListUpdating = False
                lvListItem.EndUpdate()
            End Try
            If intMF >= 0 Then
                lvListItem.Items(intMF).Selected = True
                lvListItem.Items(intMF).EnsureVisible()
            End If

            ' The count is taken after the rebuild, so it is the number of distinct members
            ' listed, not the number of rows returned.
            StatusBarPanel1.Text = "퇴원생 검색이 완료되었습니다."
            StatusBarPanel2.Text = "검색인원 : " & lvMember.Items.Count & "명"
        Catch excpErr As Exception
            fnErrorReports(Me.Text, excpErr)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub lvMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvMember.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the old item is deselected, so an empty selection
        ' is ignored until the new item is selected.
        If lvMember.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' The first column holds the member code. It is stored in the shared field that
            ' UpdateMemberInfo and the tab handlers read.
            MemberCode = lvMember.SelectedItems(0).SubItems(0).Text

            UpdateMemberInfo()
        Catch excpErr As Exception
            ErrorReports(Me.Text, excpErr.Message, excpErr.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Switching tabs reloads the details for the current MemberCode so that the newly shown tab
    ''' gets filled.
    ''' </summary>
    Private Sub tabMember_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMember.SelectedIndexChanged
        UpdateMemberInfo()
    End Sub

    ''' <summary>
    ''' Fills the detail fields and then the data for the selected tab, sharing one open connection
    ''' and cmdSQL. intIdx marks how far the work got, and the catch block reports it after "//".
    ''' For example, a failure while reading Email reports "//6".
    ''' </summary>
    Private Sub UpdateMemberInfo()
        ' Exits early when no member has been selected yet, such as when tabs are switched before
        ' any row is clicked.
        If MemberCode.Length = 0 Then Exit Sub
        InitMemberDetail()

        Dim intStatus As Int16 = 0
        Dim intIdx As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_INFO_DETAIL"
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With
            intIdx = 1
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    txtCode.Text = MemberCode
                    txtName.Text = dr("Name")
                    txtLevel.Text = dr("Level").ToString
                    intIdx = 2
                    cboStudentDiv.Text = dr("Student")
                    cboSchoolName.Text = dr("SchoolName")
                    cboSchoolGrade.SelectedIndex = dr("SchoolGrade")
                    txtJobDiv.Text = dr("Job")
                    intIdx = 3
                    cboSex.Text = dr("Sex")
                    txtBirth.Text = dr("Birth")
                    cboLunar.Text = dr("Lunar")

                    intIdx = 4
                    txtEducard.Text = dr("EduCard").ToString
                    intIdx = 5
                    ' The ID number field is filled only when the value is non-empty. It is masked
                    ' with '*' unless the view setting allows it, and the raw value is also kept
                    ' in Tag.
                    If dr("Jumin").ToString.Length > 0 Then
                        If VARS.ETC_JUMIN_VIEW = False Then
                            txtJumin.PasswordChar = "*"
                        Else
                            txtJumin.PasswordChar = Nothing
                        End If
                        txtJumin.Text = dr("Jumin")
                        txtJumin.Tag = dr("Jumin")

                    End If
                    txtTel.Text = dr("Tel")
                    txtMobile.Text = dr("Mobile1")
                    txtPMobile.Text = dr("Mobile2")
                    intIdx = 6
                    txtEmail.Text = dr("Email")
                    ' The zip code and both address parts are trimmed and joined with spaces, then
                    ' trimmed again. For example, an empty zip with Address1 "X" and an empty
                    ' Address2 gives " X " and finally "X".
                    txtAddress.Text = (dr("Zip").ToString.Trim & " " & dr("Address1").ToString.Trim & " " & dr("Address2").ToString.Trim).ToString.Trim
                    MapAddr1 = dr("Address1").ToString
                    MapAddr2 = dr("Address2").ToString
                    intIdx = 7
                    ' The map button depends only on Address1, so Address2 alone does not enable
                    ' it.
                    If MapAddr1.Trim.Length = 0 Then
                        btnViewMap.Enabled = False
                    Else
                        btnViewMap.Enabled = True
                    End If

                    intIdx = 8
                    txtRegdate.Text = CDate(dr("RegDate")).ToShortDateString
                    ' IsDate rejects DBNull, so a member without an end date keeps the cleared
                    ' end-date text.
                    If IsDate(dr("EndDate")) Then
                        txtEnddate.Text = CDate(dr("EndDate")).ToShortDateString
                    End If

                    intIdx = 9
                    ' The unpaid amount is blanked for users without payment permission, even
                    ' though the procedure returns it.
                    If VARS.PERMIT_MEMBERPAY = False Then
                        txtUncollect.Text = ""
                    Else
                        txtUncollect.Text = NPASS.FormatComma(dr("Uncollect"))
                    End If
                    txtEndmemo.Text = dr("EndMemo").ToString

                    If VARS.PERMIT_MEMBERMEMO = True Then
                        txtMemo.Text = dr("Memo").ToString
                    End If
                    intIdx = 10
                End While
            End If
            ' The reader must be closed before the next ExecuteReader on the same connection. The
            ' tab queries below reuse the @Code parameter that is still on cmdSQL.
            dr.Close()

            If tabMember.SelectedTab.Name = "tabSubject" Then
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = _
                        "SELECT No, Subject, RegDate, EndDate, EndMemo, Uncollect FROM Member_Subject " & _
                        "WHERE Code=@Code ORDER BY Status, No DESC"
                ' Subjects are ordered by Status and then by newest No. Each row uses image index
                ' 1, and the last column keeps No.
                dr = cmdSQL.ExecuteReader
                lvSubject.BeginUpdate()
                Try
                lvSubject.Items.Clear()
                intIdx = 11
                If dr.HasRows Then
                    While dr.Read
                        With lvSubject.Items.Add(dr("Subject"), 1)

                            If IsDBNull(dr("RegDate")) Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(CDate(dr("RegDate")).ToShortDateString)
                            End If
                            If IsDBNull(dr("EndDate")) Then
                                .SubItems.Add("")
                            Else
                                .SubItems.Add(CDate(dr("EndDate")).ToShortDateString)
                            End If
                            intIdx = 12
                            .SubItems.Add(dr("EndMemo").ToString)
                            .SubItems.Add(NPASS.FormatComma(dr("Uncollect")))
                            .SubItems.Add(dr("No").ToString)
                            intIdx = 13
                        End With
                    End While
                End If
                Finally
                    lvSubject.EndUpdate()
                End Try
                dr.Close()
            End If

            ' Payment rows come newest first by pay date and then by month. The ListView is not
            ' wrapped in BeginUpdate here.
            If tabMember.SelectedTab.Name = "tabPayment" Then

                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = _
                      "SELECT No, PriceTitle, Subject, PayDiv, PayCard, Payment, " & _
                      " PayYear, PayMonth, PayDate, RefundSubject " & _
                      " FROM VW_GET_PAYMENT " & _
                      " WHERE Code=@Code ORDER BY PayDate DESC, PayMonth DESC "
                dr = cmdSQL.ExecuteReader

                intIdx = 14
                lvPayment.Items.Clear()
                If dr.HasRows Then
                    Dim itmPay As ListViewItem
                    While dr.Read
                        ' Picks the image index. Refunds use 1 and non-card payments use 0. Card
                        ' payments use 3 through 8 for the recognized issuer spellings and 2 for
                        ' any other issuer.
                        If CStr(dr("PriceTitle")) = "환불" Then
                            intStatus = 1
                        Else
                            If CStr(dr("PayDiv")) = "카드 결제" Then
                                ' The card name is uppercased and its spaces are removed before
                                ' matching, so "kb 카드" matches "KB카드".
                                Select Case dr("PayCard").ToString.ToUpper.Replace(" ", "")
                                    Case "국민", "국민카드", "KB", "KB카드"
                                        intStatus = 3
                                    Case "롯데", "롯데카드", "LOTTE", "LOTTECARD"
                                        intStatus = 4
                                    Case "신한", "신한카드"
                                        intStatus = 5
                                    Case "BC", "BC카드", "BCCARD", "비씨카드"
                                        intStatus = 6
                                    Case "LG", "LG카드", "LGCARD", "엘지카드"
                                        intStatus = 7
                                    Case "삼성", "삼성카드"
                                        intStatus = 8
                                    Case Else
                                        intStatus = 2
                                End Select

                            Else
                                intStatus = 0
                            End If
                        End If
                        intIdx = 15
                        itmPay = lvPayment.Items.Add(dr("PriceTitle"), intStatus)
                        ' This is turned off so that the refund amount subitem can keep its own
                        ' red-on-white style instead of the item's color.
                        itmPay.UseItemStyleForSubItems = False
                        Select Case CStr(dr("PriceTitle"))
                            Case "수강료"
                                itmPay.ForeColor = Color.Blue
                            Case "환불"
                                itmPay.ForeColor = Color.Red
                        End Select
                        itmPay.SubItems.Add(CDate(dr("PayDate")).ToShortDateString)

                        intIdx = 16
                        If CStr(dr("PriceTitle")) = "환불" Then
                            itmPay.SubItems.Add(dr("RefundSubject").ToString)
                            itmPay.SubItems.Add(NPASS.FormatComma(dr("Payment")), Color.Red, Color.White, New Font("굴림", 9))
                        Else
                            itmPay.SubItems.Add(dr("Subject").ToString)
                            itmPay.SubItems.Add(NPASS.FormatComma(dr("Payment")))
                        End If

                        intIdx = 17

                        ' A PayMonth of "0" means the payment is not tied to a month. Otherwise
                        ' the column reads year, then month, with the month-period suffix.
                        If dr("PayMonth").ToString = "0" Then
                            itmPay.SubItems.Add("")
                        Else
                            itmPay.SubItems.Add(dr("PayYear") & "년 " & dr("PayMonth") & "월분")
                        End If
                        intIdx = 18
                        itmPay.SubItems.Add(dr("No"))
                    End While
                End If
                dr.Close()
            End If
            ' The counsel query clears the parameters and adds @code again, so it does not depend
            ' on the parameter left over from the detail query.
            If tabMember.SelectedTab.Name = "tabCounsel" Then
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "SELECT no AS idx, code, c_div, c_how, c_counsel, c_result, c_teacher, c_isview, c_important, regdate" & _
                      " FROM Member_Counsel " & _
                      " WHERE code=@code "
                cmdSQL.CommandText &= "ORDER BY regdate DESC"
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                End With
                dr = cmdSQL.ExecuteReader
                lvCounsel.BeginUpdate()
                Try
                lvCounsel.Items.Clear()
                If dr.HasRows Then
                    While dr.Read
                        ' The importance value is converted to a zero-based image index, so
                        ' importance 1 uses image 0.
                        With lvCounsel.Items.Add(CDate(dr("regdate")).ToShortDateString, CInt(dr("c_important")) - 1)
                            .SubItems.Add(dr("c_div"))
                            ' Line breaks are replaced with spaces so that multi-line counsel text
                            ' fits in one list cell.
                            .SubItems.Add(dr("c_counsel").ToString.Replace(vbCrLf, " "))
                            .SubItems.Add(dr("c_teacher"))
                            .SubItems.Add(dr("idx"))
                        End With
                    End While
                End If
                Finally
                    lvCounsel.EndUpdate()
                End Try
                dr.Close()
            End If

        Catch excpErr As Exception
            ' The Finally block closes the connection whether or not an error occurred, so each
            ' new call can open it again.
            ErrorReports(Me.Text, excpErr.Message & "//" & intIdx, excpErr.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' The photo is loaded in its own Try, so a photo error is reported separately and does not
        ' undo the details already filled.
        Try
            picMemberPhoto.Image = MEMBERSTATUS.ReturnMemberPhoto(MemberCode)
        Catch excpErr As Exception
            ErrorReports(Me.Text, excpErr.Message, excpErr.StackTrace)
        End Try

        ' The attendance, SMS and book tabs are filled by their own methods after the shared
        ' connection has been closed.
        If tabMember.SelectedTab.Name = "tabAttend" Then
            Call InitCalendar()
        End If

        If tabMember.SelectedTab.Name = "tabSMS" Then
            UpdateMemberDetail_SMS()
        End If

        If tabMember.SelectedTab.Name = "tabBook" Then
            UpdateMemberDetail_Book()
        End If

    End Sub

End Class
