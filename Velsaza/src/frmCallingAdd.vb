' Edits one received-call record in PhoneBook_List and links its caller number to the phone book
' or to a student's family information. The caller sets idx, and optionally recentView, before the
' form loads. Load then runs lfnUpdateInfo, which fills the fields, finds the latest other call
' from the same number and resolves PhoneIdx from the Phonebook table. Those results decide which
' buttons are enabled. Saving writes the receiver, six collection flags and the memo back to the
' same row, then asks the owning list form, if one was given, to refresh.
Imports System.Data.SqlClient

Public Class frmCallingAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One connection, command and reader are shared by every method; each method opens the
    ''' connection and closes it in Finally, and opening it while it is already open would throw.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Row number (no) in PhoneBook_List; it must be set before the form loads because Load reads
    ''' that row and OK writes back to it.
    ''' </summary>
    Public idx As Integer = 0 '수신번호
    ''' <summary>
    ''' A value set by a caller is replaced during Load, since lfnUpdateInfo sets it to the matching
    ''' Phonebook row or to 0.
    ''' </summary>
    Public PhoneIdx As Integer = 0 '원번호
    ''' <summary>
    ''' Overwritten from p_code when the call row is found; a length of 4 or more makes Load and the
    ''' search button treat it as a member code.
    ''' </summary>
    Public MemberCode As String = "" '회원코드
    ''' <summary>
    ''' Must be set before the form is shown; False hides the recent-call group on Load even when an
    ''' earlier call exists.
    ''' </summary>
    Public recentView As Boolean = True    'True : 최근 통화기록 열림, False : 닫힘
    ''' <summary>
    ''' Set only by the second constructor; when present, its list is reloaded after OK.
    ''' </summary>
    Private frmPhoneBookList As frmPhoneBookList

#Region " Windows Form 디자이너에서 생성한 코드 "

    Public Sub New()
        MyBase.New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()


        'InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

    End Sub

    ''' <summary>
    ''' Use this overload when opening from the phone-book list so that the list reloads after a
    ''' save.
    ''' </summary>
    Public Sub New(ByVal inPhoneBookList As frmPhoneBookList)
        MyBase.New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        Me.frmPhoneBookList = inPhoneBookList

        'InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

    End Sub
#End Region

    Private Sub frmCallingAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        ' Must run before the button setup below, because it fills MemberCode and PhoneIdx, which
        ' those checks read.
        lfnUpdateInfo()

        If recentView = False Then
            Me.grpRecentInfo.Visible = False
            ' Same reduced size that lfnUpdateInfo uses when no earlier call exists.
            Me.Size = New Size(544, 488)
        End If

        ' Example: with no Phonebook match (PhoneIdx 0) and an empty member code, only adding a
        ' number is possible; a match turns the add button into an edit button.
        If PhoneIdx = 0 And MemberCode.Length() < 4 Then
            btnSearchNumber.Enabled = False
            btnNumberAdd.Enabled = True
        Else
            btnSearchNumber.Enabled = True
            If PhoneIdx > 0 Then
                btnNumberAdd.Text = "번호수정"
            End If
        End If

        Me.txtMemo.Select()
        ' Runs after lfnUpdateInfo, so the receiver loaded from the row is replaced by the last
        ' receiver chosen in this form.
        Me.txtReceiver.Text = VARS.NEW_CALL_RECEIVER    '기본 사용자 자동입력


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Stored before the save, so it becomes the default for the next call even if the update
        ' fails.
        VARS.NEW_CALL_RECEIVER = Me.txtReceiver.Text    '사용자 지정

        Try
            strConn.Open()

            cmdSQL.CommandText = "UPDATE Phonebook_List " & _
                                 "SET p_receiver=@p_receiver, p_collection1=@p_collection1, p_collection2=@p_collection2, " & _
                                    "p_collection3=@p_collection3, p_collection4=@p_collection4, p_collection5=@p_collection5, " & _
                                    "p_collection6=@p_collection6, p_memo=@p_memo " & _
                                    "WHERE no=@idx "

            ' Clear is needed because the command still holds @keyword from the last query in
            ' lfnUpdateInfo.
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@p_receiver", SqlDbType.VarChar).Value = Me.txtReceiver.Text
                .Add("@p_collection1", SqlDbType.Bit).Value = Me.chkCollect1.Checked
                .Add("@p_collection2", SqlDbType.Bit).Value = Me.chkCollect2.Checked
                .Add("@p_collection3", SqlDbType.Bit).Value = Me.chkCollect3.Checked
                .Add("@p_collection4", SqlDbType.Bit).Value = Me.chkCollect4.Checked
                .Add("@p_collection5", SqlDbType.Bit).Value = Me.chkCollect5.Checked
                .Add("@p_collection6", SqlDbType.Bit).Value = Me.chkCollect6.Checked
                .Add("@p_memo", SqlDbType.Text).Value = Me.txtMemo.Text
            End With

            cmdSQL.ExecuteNonQuery()

            Me.DialogResult = DialogResult.OK

            Me.Close()

        Catch Exp As Exception
            ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
        Finally
            strConn.Close()
        End Try

        ' Runs after the Try block whether or not the update succeeded, so the list is reloaded
        ' even after an error.
        If Me.frmPhoneBookList IsNot Nothing Then
            Me.frmPhoneBookList.UpdatePhoneList()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSearchNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchNumber.Click
        Try
            ' Member codes of 4 characters or more open the member form. Otherwise the phone book
            ' entry PhoneIdx is opened.
            If MemberCode.Length() >= 4 Then
                Dim frm As New frmMemberInfo
                frm.MemberCode = MemberCode
                COMMONFUNCTION.AddUniqueForm(Me.ParentForm, frm)
            Else
                Dim frm As New frmPhoneBook
                frm.idx = PhoneIdx
                COMMONFUNCTION.AddUniqueForm(Me.ParentForm, frm)
            End If
        Catch Exp As Exception
            ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
        Finally
            ' Closing a SqlConnection that was never opened here raises no error.
            strConn.Close()
        End Try

    End Sub

    Private Sub btnNumberAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNumberAdd.Click

        Try
            If PhoneIdx > 0 Then    '신규등록이 아닐 경우
                Try
                    Dim frmPhoneAdd As New frmPhoneBookAdd
                    frmPhoneAdd.idx = PhoneIdx
                    ' Only the displayed title changes; the UPDATE in btnOK does not write
                    ' p_title.
                    If frmPhoneAdd.ShowDialog() = DialogResult.OK Then
                        txtCallTitle.Text = frmPhoneAdd.txtPhoneTitle.Text
                    End If
                Catch Exp As Exception
                    ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
                End Try
                ' Skips the Yes/No/Cancel prompt below, which applies only to numbers not yet in
                ' the phone book.
                Exit Sub

            End If


            ' Yes stores the number as a student's family contact, No as a general phone-book
            ' entry, and Cancel does nothing.
            Dim ans As DialogResult = MsgBox("수강생 관련 번호로 저장하시겠습니까?" & vbNewLine & vbNewLine & _
                                             "[예]를 선택하시면 가족정보로 저장됩니다." & vbNewLine & _
                                             "[아니오]를 선택하시면 업체정보로 저장됩니다.", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)

            If ans = Windows.Forms.DialogResult.Yes Then    '가족정보 추가
                Dim frmDuplicate As New frmDuplicateName
                frmDuplicate.Text = "학생 검색"
                frmDuplicate.cboSearchDiv.SelectedIndex = 2    '휴대폰번호 검색
                ' Searches by the third dash-separated part, so "010-1234-5678" gives the keyword
                ' "5678"; text with fewer than three parts is searched whole.
                If txtCallPhone.Text.Split("-").Length > 2 Then
                    frmDuplicate.Keyword = txtCallPhone.Text.Split("-")(2)
                Else
                    frmDuplicate.Keyword = txtCallPhone.Text
                End If

                If frmDuplicate.ShowDialog() = DialogResult.OK Then
                    Dim frmFamilyAdd As New frmFamilyMemberAdd
                    frmFamilyAdd.MemberCode = frmDuplicate.MemberCode

                    ' Only exactly three parts fill all three boxes. "02-1234" fills the prefix
                    ' "02" and the middle "1234", while four or more parts fall to Case Else and
                    ' the whole text goes into the middle box.
                    Select Case txtCallPhone.Text.Split("-").Length()
                        Case 3
                            frmFamilyAdd.cboMobile1.Text = txtCallPhone.Text.Split("-")(0)
                            frmFamilyAdd.txtMobile2.Text = txtCallPhone.Text.Split("-")(1)
                            frmFamilyAdd.txtMobile3.Text = txtCallPhone.Text.Split("-")(2)
                        Case 2
                            frmFamilyAdd.cboMobile1.Text = txtCallPhone.Text.Split("-")(0)
                            frmFamilyAdd.txtMobile2.Text = txtCallPhone.Text.Split("-")(1)
                        Case Else
                            frmFamilyAdd.txtMobile2.Text = txtCallPhone.Text
                    End Select

                    frmFamilyAdd.ShowDialog()
                End If

            ElseIf ans = Windows.Forms.DialogResult.No Then   '일반 전화번호 추가
                Try
                    Dim frmPhoneAdd As New frmPhoneBookAdd

                    ' Same split as for family numbers; no idx is set, so the phone-book form
                    ' opens as a new entry, and its result is not read back.
                    Select Case txtCallPhone.Text.Split("-").Length()
                        Case 3
                            frmPhoneAdd.cboTel1.Text = txtCallPhone.Text.Split("-")(0)
                            frmPhoneAdd.txtTel2.Text = txtCallPhone.Text.Split("-")(1)
                            frmPhoneAdd.txtTel3.Text = txtCallPhone.Text.Split("-")(2)
                        Case 2
                            frmPhoneAdd.cboTel1.Text = txtCallPhone.Text.Split("-")(0)
                            frmPhoneAdd.txtTel2.Text = txtCallPhone.Text.Split("-")(1)
                        Case Else
                            frmPhoneAdd.txtTel2.Text = txtCallPhone.Text
                    End Select

                    frmPhoneAdd.ShowDialog()
                Catch Exp As Exception
                    ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
                    MsgBox(Exp.Message, MsgBoxStyle.Exclamation)
                End Try

            End If

        Catch Exp As Exception
            ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub lfnUpdateInfo()
        Try
            strConn.Open()

            '전화수신 데이터
            cmdSQL.CommandText = "SELECT p_div, p_phone, p_title, p_code, p_calldate, p_receiver, " & _
                                "p_collection1, p_collection2, p_collection3, p_collection4, p_collection5, p_collection6, p_memo " & _
                                "FROM PhoneBook_List WHERE no=@idx"
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
            End With

            dr = cmdSQL.ExecuteReader
            ' If the row is missing, the fields and MemberCode keep their earlier values.
            If dr.HasRows Then

                While dr.Read

                    MemberCode = CStr(dr("p_code"))
                    txtCallPhone.Text = CStr(dr("p_phone"))
                    txtCallTitle.Text = CStr(dr("p_title"))
                    txtCalldate.Text = CStr(dr("p_calldate"))
                    txtReceiver.Text = CStr(dr("p_receiver"))
                    chkCollect1.Checked = CBool(dr("p_collection1"))
                    chkCollect2.Checked = CBool(dr("p_collection2"))
                    chkCollect3.Checked = CBool(dr("p_collection3"))
                    chkCollect4.Checked = CBool(dr("p_collection4"))
                    chkCollect5.Checked = CBool(dr("p_collection5"))
                    chkCollect6.Checked = CBool(dr("p_collection6"))
                    txtMemo.Text = CStr(dr("p_memo"))
                End While


            End If

            dr.Close()

            '최근 통화기록 1건
            cmdSQL.CommandText = "SELECT TOP 1 p_calldate, p_memo " & _
                                 "FROM PhoneBook_List WHERE p_phone=@p_phone AND no<>@idx ORDER BY no DESC "

            ' Parameters are not cleared, so @idx from the first query stays and excludes the
            ' current call from the search.
            With cmdSQL.Parameters
                .Add("@p_phone", SqlDbType.VarChar).Value = txtCallPhone.Text
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    txtRecentCalldate.Text = CStr(dr("p_calldate"))
                    txtRecentMemo.Text = CStr(dr("p_memo"))
                End While
            Else
                ' With no earlier call from this number, the group is hidden and the form reduced
                ' regardless of recentView.
                Me.grpRecentInfo.Visible = False
                Me.Size = New Size(544, 488)
            End If
            dr.Close()


            '전화번호 데이터
            cmdSQL.CommandText = "SELECT no, p_Office FROM Phonebook WHERE p_phone=@keyword OR p_Tel=@keyword OR p_fax=@keyword "


            ' Cleared because this query uses only @keyword.
            With cmdSQL.Parameters
                .Clear()
                .Add("@keyword", SqlDbType.VarChar).Value = txtCallPhone.Text
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' When several Phonebook rows match as phone, tel or fax, PhoneIdx ends as the
                    ' last row read. The title takes the first row's office name, and only when
                    ' the call row had no title.
                    PhoneIdx = CInt(dr("no"))
                    If txtCallTitle.Text.Length = 0 Then
                        txtCallTitle.Text = dr("p_Office").ToString
                    End If
                End While
            Else
                ' Zero marks the number as unregistered, which Load and btnNumberAdd use to offer
                ' adding instead of editing.
                PhoneIdx = 0
            End If



        Catch Exp As Exception
            ErrorReports(Me.Text, Exp.Message, Exp.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub
End Class
