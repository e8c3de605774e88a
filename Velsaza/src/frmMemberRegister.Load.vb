Imports NControlLibrary

Partial Public Class frmMemberRegister
    Inherits System.Windows.Forms.Form

    ' 0: 신규 등록, 1: 수정
    Public MemberCode As String = ""
    ''' <summary>
    ''' Only 1, together with a non-empty MemberCode, opens an existing member for editing in the
    ''' Load handler. Any other value is handled as a new registration.
    ''' </summary>
    Public ActionCode As Integer = 0
    ' False: 자세히 보기, True: 간단히 보기
    Dim FormSimpleDetail As Boolean = False
    ' 형제등록으로 고른 학생(그 가족 정보를 복사한다)
    Dim FamilyCode As String = ""
    ''' <summary>
    ''' LoadMember sets this from the EduCard column and shows it in txtEducard. Realcard is read
    ''' from RealCard at the same time but is not shown on this form.
    ''' </summary>
    Dim Educard As String = ""
    Dim Realcard As String = ""

    ''' <summary>
    ''' One connection and one command serve every query on this form. Each method opens the
    ''' connection, runs its commands and closes it in Finally, so two of these methods must not run
    ''' at once. Parameters are cleared before each reuse of the command.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Designer components are released only on explicit disposal, before the base form does its
    ''' own cleanup.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub frmMemberRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every list that the editing path sets by text later is filled here first.
        Try
            UpdateLevelList(cboLevel)
            ' 출생년도: 0 "년도", 1 "모름", 그 뒤로 올해부터 80년
            For y As Integer = Now.Year To Now.Year - 80 Step -1
                cboBirthYear.Items.Add(y.ToString)
                cboSimpleBirthYear.Items.Add(y.ToString)
            Next
            ' Setting cboBirthYear raises the sync handler, which also sets the simple combo to
            ' the same index.
            cboBirthYear.SelectedIndex = 0 : cboSimpleBirthYear.SelectedIndex = 0
            fnSetComboCopyString(cboMobile1, cboSimpleMobile1)
            fnSetComboCopyString(cboPMobile1, cboSimpleMobile21)
            cboMobile1.SelectedIndex = 0 : cboPMobile1.SelectedIndex = 0
            cboSimpleMobile1.SelectedIndex = 0 : cboSimpleMobile21.SelectedIndex = 0
            cboTel1.Text = ""
            cboSex.SelectedIndex = 0 : cboSimpleSex.SelectedIndex = 0
            cboLunar.SelectedIndex = 0 : cboSimpleLunar.SelectedIndex = 0

            ' The three readers below run one after another on this open connection. Each is
            ' closed before the next ExecuteReader, because a connection without multiple active
            ' result sets allows only one open reader.
            strConn.Open()
            ' 학교명: 등록된 수강생의 학교
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT DISTINCT SchoolName FROM Member WHERE SchoolName<>'' ORDER BY SchoolName"
            cmdSQL.Parameters.Clear()
            Dim dr As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
            While dr.Read
                ' The same school names go to both the detail combo and the simple combo.
                cboSchoolName.Items.Add(dr(0).ToString)
                cboSimpleSchoolname.Items.Add(dr(0).ToString)
            End While
            dr.Close()

            ' 등록사유
            cboReason.Items.Add("미입력")
            cmdSQL.CommandText = "SELECT DISTINCT RegReason FROM Member WHERE RegReason<>'' ORDER BY RegReason"
            dr = cmdSQL.ExecuteReader
            While dr.Read
                cboReason.Items.Add(dr(0).ToString)
            End While
            dr.Close()
            ' Index 0 is the "미입력" entry added before the query. It stays selected unless
            ' LoadMember finds a stored reason.
            cboReason.SelectedIndex = 0

            ' 수강 과목: 0 과목 1 강의실 2 선생님 3 수강료 4 pricediv 5 group 6 정원 7 AutoPay 8 수강인원
            cmdSQL.CommandText = "SELECT A.Subject, A.Class, A.Teacher, A.Price, A.PriceDiv, A.s_group, A.MaxMember, A.IsAutoPay, " & _
                                 "(SELECT COUNT(*) FROM Member_Subject B WHERE B.Subject=A.Subject AND B.Status='정상') AS MemberCount " & _
                                 "FROM Subject A WHERE A.Status='진행' ORDER BY A.Subject"
            ' Only subjects with status '진행' are listed, and MemberCount counts only that
            ' subject's enrollments with status '정상'.
            dr = cmdSQL.ExecuteReader
            lvSubject.BeginUpdate()
            ' Clearing and filling between BeginUpdate and EndUpdate keeps the list from redrawing
            ' for every added row.
            lvSubject.Items.Clear()
            While dr.Read
                With lvSubject.Items.Add(dr("Subject").ToString)
                    .SubItems.Add(dr("Class").ToString)
                    .SubItems.Add(dr("Teacher").ToString)
                    .SubItems.Add(NPASS.FormatComma(dr("Price")))
                    ' PriceDiv becomes the text "1" or "0" at sub-item 4, and IsAutoPay is turned
                    ' into text the same way at sub-item 7.
                    .SubItems.Add(IIf(CBool(dr("PriceDiv")), "1", "0"))
                    .SubItems.Add(dr("s_group").ToString)
                    .SubItems.Add(dr("MaxMember").ToString)
                    .SubItems.Add(IIf(CBool(dr("IsAutoPay")), "1", "0"))
                    .SubItems.Add(dr("MemberCount").ToString)
                End With
            End While
            dr.Close()
            lvSubject.EndUpdate()
        Catch ex As Exception
            ' Errors are reported and the load goes on. The labels and the edit-or-new branch
            ' below still run with whatever was filled.
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

        ' 추가 항목 제목
        If VARS.ETC_TITLE1.Length > 0 Then lblEtcTitle1.Text = VARS.ETC_TITLE1 & ":"
        ' Each label keeps its designer text when its title is empty.
        If VARS.ETC_TITLE2.Length > 0 Then lblEtcTitle2.Text = VARS.ETC_TITLE2 & ":"
        If VARS.ETC_TITLE3.Length > 0 Then lblEtcTitle3.Text = VARS.ETC_TITLE3 & ":"

        ' Edit mode needs both conditions. A code with ActionCode 0 still opens as a new entry.
        If ActionCode = 1 AndAlso MemberCode.Length > 0 Then
            ' 수정은 모든 항목이 있는 자세히 보기로 연다.
            FormSimpleDetail = False
            ' This runs after the Finally above has closed strConn. LoadMember opens the
            ' connection again, and opening a connection that is already open throws.
            LoadMember()
        Else
            ' The stored DetailRegister setting picks the view for new entries. When the setting
            ' is absent, the default False is used.
            FormSimpleDetail = CBool(DBCONN.rk.GetValue("DetailRegister", False))
            txtCode.Text = "" : txtSimpleCode.Text = ""
        End If
        ' Called in both branches, and only after FormSimpleDetail has been decided.
        ChangeForm()
    End Sub

    ''' <summary>
    ''' 수정할 수강생의 정보를 읽어 자세히 보기 칸에 채운다.
    ''' </summary>
    Private Sub LoadMember()
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' The LEFT OUTER JOIN keeps the member even without a Member_EtcInfo row. In that case
            ' Etc1 to Etc3 are DBNull, and ToString gives empty text.
            cmdSQL.CommandText = "SELECT A.*, B.Etc1, B.Etc2, B.Etc3 FROM Member A LEFT OUTER JOIN Member_EtcInfo B ON A.Code=B.Code WHERE A.Code=@Code"
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@Code", SqlDbType.VarChar).Value = MemberCode
            Dim dr As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
            ' If no row matches the code, every field keeps its current value and txtCode stays
            ' empty.
            If dr.Read Then
                txtCode.Text = MemberCode
                txtName.Text = dr("Name").ToString
                txtNickname.Text = dr("NickName").ToString
                txtJumin.Text = dr("Jumin").ToString
                cboSex.Text = dr("Sex").ToString
                ' Appending "" makes a null year read as 0, so only a positive stored year
                ' replaces the combo's selection.
                If Val(dr("BirthYear") & "") > 0 Then cboBirthYear.Text = dr("BirthYear").ToString
                Dim bd() As String = dr("BirthDay").ToString.Split("/")
                ' BirthDay is stored as month/day, so "03/15" fills 03 and 15, and any other shape
                ' leaves both boxes unchanged. Both statements after Then belong to this
                ' single-line If.
                If bd.Length = 2 Then txtBirthMonth.Text = bd(0) : txtBirthDay.Text = bd(1)
                ' A true Lunar value selects index 1, and false selects index 0.
                cboLunar.SelectedIndex = IIf(CBool(dr("Lunar")), 1, 0)
                SplitPhone(dr("Tel").ToString, cboTel1, txtTel2, txtTel3)
                SplitPhone(dr("Mobile1").ToString, cboMobile1, txtMobile2, txtMobile3)
                SplitPhone(dr("Mobile2").ToString, cboPMobile1, txtPMobile2, txtPMobile3)
                txtJobDiv.Text = dr("Job").ToString
                cboStudentDiv.Text = dr("Student").ToString
                cboSchoolName.Text = dr("SchoolName").ToString
                ' 저장할 때 SelectedIndex - 1 (빈 값은 -1)
                Dim grade As Integer = Val(dr("SchoolGrade") & "")
                ' This reverses the save mapping: a stored 2 selects index 3. A stored -1, or a
                ' value past the end of the list, leaves the combo as it was.
                If grade >= 0 AndAlso grade + 1 < cboSchoolGrade.Items.Count Then cboSchoolGrade.SelectedIndex = grade + 1
                cboGraduate.Text = dr("Graduate").ToString
                Educard = dr("EduCard").ToString : Realcard = dr("RealCard").ToString
                txtEducard.Text = Educard
                cboLevel.Text = dr("Level").ToString
                txtEmail.Text = dr("Email").ToString
                txtZip.Text = dr("Zip").ToString
                txtAddress1.Text = dr("Address1").ToString
                txtAddress2.Text = dr("Address2").ToString
                txtMemo.Text = dr("Memo").ToString
                If dr("RegReason").ToString.Length > 0 Then cboReason.Text = dr("RegReason").ToString
                ' IsDate guards against a null date, which leaves the picker at its current value.
                If IsDate(dr("RegDate")) Then dtpRegdate.Value = CDate(dr("RegDate"))
                txtEtc1.Text = dr("Etc1").ToString
                txtEtc2.Text = dr("Etc2").ToString
                txtEtc3.Text = dr("Etc3").ToString
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only a number with exactly two hyphens is split, so "010-1234-5678" gives "010", "1234" and
    ''' "5678". A value such as "01012345678" or an empty string leaves all three controls as they
    ''' were, so their older values stay.
    ''' </summary>
    Private Sub SplitPhone(ByVal strPhone As String, ByVal cbo As ComboBox, ByVal txt2 As TextBox, ByVal txt3 As TextBox)
        Dim p() As String = strPhone.Split("-")
        If p.Length = 3 Then
            cbo.Text = p(0) : txt2.Text = p(1) : txt3.Text = p(2)
        End If
    End Sub

    ''' <summary>
    ''' 주민등록번호(######-#######)에서 생년월일과 성별을 채운다. 뒷자리 첫 숫자 1, 2는 1900년대,
    ''' 3, 4는 2000년대; 홀수는 남자, 짝수는 여자.
    ''' </summary>
    Private Sub txtJumin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin.Leave
        ' Hyphens are removed first, so "900101-1234567" and "9001011234567" are checked alike.
        Dim strJumin As String = txtJumin.Text.Replace("-", "").Trim
        If strJumin.Length = 0 Then Exit Sub
        ' A wrong length or any non-digit character clears the box.
        If strJumin.Length <> 13 OrElse Not IsNumeric(strJumin) Then
            MsgBox("주민등록번호가 올바르지 않습니다.", MsgBoxStyle.Exclamation)
            txtJumin.Text = ""
            Exit Sub
        End If
        Dim g As Integer = CInt(strJumin.Substring(6, 1))
        ' Digits 3, 4, 7 and 8 give the 2000s, and every other digit gives the 1900s. For example,
        ' "9001011234567" has g = 1, so yy = 1990, mm = 1 and dd = 1.
        Dim century As Integer = IIf(g = 3 Or g = 4 Or g = 7 Or g = 8, 2000, 1900)
        Dim yy As Integer = century + CInt(strJumin.Substring(0, 2))
        Dim mm As Integer = CInt(strJumin.Substring(2, 2))
        Dim dd As Integer = CInt(strJumin.Substring(4, 2))
        ' The month test runs first and OrElse stops there, because DaysInMonth throws for a month
        ' outside 1 to 12. The day test then rejects dates such as 02/30, or 02/29 in a non-leap
        ' year.
        If mm < 1 OrElse mm > 12 OrElse dd < 1 OrElse dd > DateTime.DaysInMonth(yy, mm) Then
            MsgBox("주민등록번호가 올바르지 않습니다.", MsgBoxStyle.Exclamation)
            txtJumin.Text = ""
            Exit Sub
        End If
        ' The number is rewritten as six digits, a hyphen and seven digits.
        txtJumin.Text = strJumin.Substring(0, 6) & "-" & strJumin.Substring(6)
        cboBirthYear.Text = yy.ToString
        txtBirthMonth.Text = mm.ToString("00")
        txtBirthDay.Text = dd.ToString("00")
        ' An odd g selects index 0 and an even g selects index 1, so g = 1 gives index 0.
        cboSex.SelectedIndex = IIf(g Mod 2 = 1, 0, 1)
    End Sub

    Private Sub txtDigit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        cboPMobile1.KeyPress, cboSimpleMobile1.KeyPress, cboSimpleMobile21.KeyPress, _
        txtPMobile2.KeyPress, txtPMobile3.KeyPress, txtSimpleMobile2.KeyPress, txtSimpleMobile3.KeyPress, _
        txtSimpleMobile22.KeyPress, txtSimpleMobile23.KeyPress, txtBirthDay.KeyPress, txtBirthMonth.KeyPress, _
        txtSimpleBirthDay.KeyPress, txtSimpleBirthMonth.KeyPress, txtJumin.KeyPress
        ' 숫자와 지우기만 받는다(주민번호는 '-'도).
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then Exit Sub
        ' A hyphen passes only in txtJumin. Any other non-digit key is swallowed by setting
        ' Handled.
        If sender Is txtJumin AndAlso e.KeyChar = "-"c Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub txtPhone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtPMobile2.TextChanged, txtPMobile3.TextChanged, txtSimpleMobile2.TextChanged, txtSimpleMobile3.TextChanged, txtSimpleMobile22.TextChanged
        ' 4자리를 채우면 다음 칸으로
        Dim txt As TextBox = CType(sender, TextBox)
        ' The Focused test stops text set from code, such as SplitPhone filling fields, from
        ' moving focus. Only typing the fourth character advances.
        If txt.Text.Length < 4 OrElse Not txt.Focused Then Exit Sub
        ' The detail parent-mobile chain ends at txtEmail. The simple chain runs from the member's
        ' number into the parent's number.
        If txt Is txtPMobile2 Then txtPMobile3.Focus()
        If txt Is txtPMobile3 Then txtEmail.Focus()
        If txt Is txtSimpleMobile2 Then txtSimpleMobile3.Focus()
        If txt Is txtSimpleMobile3 Then cboSimpleMobile21.Focus()
        If txt Is txtSimpleMobile22 Then txtSimpleMobile23.Focus()
    End Sub

    Private Sub txtBirth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtBirthMonth.Leave, txtBirthDay.Leave, txtSimpleBirthMonth.Leave, txtSimpleBirthDay.Leave
        ' 두 자리로 맞추고 범위(월 1~12, 일 1~31)를 확인한다.
        Dim txt As TextBox = CType(sender, TextBox)
        If txt.Text.Trim.Length = 0 Then Exit Sub
        ' Val reads the leading digits, so "3" becomes 03 and "12" stays 12.
        Dim n As Integer = Val(txt.Text)
        ' The day limit is 31 for every month, since the chosen month is not consulted here.
        Dim max As Integer = IIf(txt Is txtBirthMonth Or txt Is txtSimpleBirthMonth, 12, 31)
        If n < 1 Or n > max Then
            MsgBox("생일을 올바르게 입력하세요.", MsgBoxStyle.Exclamation)
            txt.Text = ""
            Exit Sub
        End If
        txt.Text = n.ToString("00")
    End Sub

    Private Sub cboBirthYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboBirthYear.SelectedIndexChanged, cboSimpleBirthYear.SelectedIndexChanged
        ' 두 화면의 출생년도를 같게 둔다.
        If sender Is cboBirthYear Then
            ' Setting one combo raises this handler for the other. That call finds both indexes
            ' equal and stops, so the pair never loops.
            If cboSimpleBirthYear.SelectedIndex <> cboBirthYear.SelectedIndex Then cboSimpleBirthYear.SelectedIndex = cboBirthYear.SelectedIndex
        Else
            If cboBirthYear.SelectedIndex <> cboSimpleBirthYear.SelectedIndex Then cboBirthYear.SelectedIndex = cboSimpleBirthYear.SelectedIndex
        End If
    End Sub

    Private Sub txtSimpleName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSimpleName.Leave
        txtSimpleName.Text = txtSimpleName.Text.Trim
    End Sub

    Private Sub btnPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhoto.Click, btnSimplePhoto.Click
        ' 신규 수강생의 사진은 '-1'로 저장되고 btnOK가 새 코드로 옮긴다.
        Dim frm As New frmPhotoTake
        ' Only editing an existing member passes its real code. A new entry, or a code with
        ' ActionCode 0, uses "-1".
        frm.MemberCode = IIf(MemberCode.Length > 0 And ActionCode = 1, MemberCode, "-1")
        ' Removing a photo is turned off for this dialog.
        frm.btnRemove.Enabled = False
        frm.ShowDialog()
    End Sub

    Private Sub btnLevelUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLevelUp.Click
        ' This needs an existing member code, so on a new entry the button does nothing.
        If MemberCode.Length = 0 Then Exit Sub
        Dim frm As New frmMemberLevelUp
        frm.MemberCode = MemberCode
        ' cboLevel is rebuilt only when the dialog returns OK.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then UpdateLevelList(cboLevel)
    End Sub

    Private Sub btnBrotherAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrotherAdd.Click
        ' 형제 학생을 골라 가족 정보를 복사하고 연락처와 주소를 가져온다.
        Dim frm As New frmDuplicateName
        frm.cboSearchDiv.SelectedIndex = 0
        frm.Keyword = ""
        ' Cancelling, or closing with no member chosen, leaves FamilyCode and all fields
        ' unchanged.
        If frm.ShowDialog <> Windows.Forms.DialogResult.OK OrElse frm.MemberCode.Length = 0 Then Exit Sub
        ' FamilyCode keeps the chosen code even if the query below fails.
        FamilyCode = frm.MemberCode
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT Tel, Mobile2, Zip, Address1, Address2 FROM Member WHERE Code=@Code"
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@Code", SqlDbType.VarChar).Value = FamilyCode
            Dim dr As SqlClient.SqlDataReader = cmdSQL.ExecuteReader
            If dr.Read Then
                SplitPhone(dr("Tel").ToString, cboTel1, txtTel2, txtTel3)
                ' The sibling's Mobile2 fills the parent number on both views. The sibling's own
                ' Mobile1 is not copied.
                SplitPhone(dr("Mobile2").ToString, cboPMobile1, txtPMobile2, txtPMobile3)
                SplitPhone(dr("Mobile2").ToString, cboSimpleMobile21, txtSimpleMobile22, txtSimpleMobile23)
                txtZip.Text = dr("Zip").ToString
                txtAddress1.Text = dr("Address1").ToString
                txtAddress2.Text = dr("Address2").ToString
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub btnHelpPageView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelpPageView.Click
        fnViewWebPage("http://vendor-soft.example/web/faq/view_faq")
    End Sub


End Class
