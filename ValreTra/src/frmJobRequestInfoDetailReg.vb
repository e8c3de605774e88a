' Provides a dialog for registering or editing a job request detail through stored procedures on
' one shared connection and command. Constructors taking request and detail indexes open an
' existing entry, while those taking a program name start a new one with the request index left at
' zero. Load sets admin-only visibility, fills the level and status combos, then reads the
' existing entry when there is a request index. OK validates the form, saves through an insert
' procedure, refreshes the owning list form if one was given, and closes.
Imports System.Data.SqlClient

Public Class frmJobRequestInfoDetailReg

    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' Load and save both reuse this command, so each of them clears its parameters before adding
    ''' its own.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim da As New SqlDataAdapter()
    ''' <summary>
    ''' Cleared before each fill so rows from an earlier read do not pile up.
    ''' </summary>
    Dim dtDataTable As New DataTable


    Dim isListUpdating As Boolean = False
    Dim isFormLoadComplete As Boolean = False

    ''' <summary>
    ''' Stays 0 for a new entry, which is what makes Load skip the database read; a successful save
    ''' overwrites it with the returned index.
    ''' </summary>
    Dim intRequestIdx As Integer = 0   
    Dim intDetailIdx As Integer = 0

    Dim strProgramName As String = ""
    Dim isAdminTF As Boolean = False
    Dim strUserName As String = ""
    Dim strUserID As String = ""

    Dim frmList As frmJobRequestList

    ''' <summary>
    ''' No explicit Open is needed here because SqlDataAdapter.Fill opens a closed connection itself
    ''' and closes it again afterwards.
    ''' </summary>
    Private Sub lfnUpdateInfo()
        Try
            Me.Cursor = Cursors.WaitCursor

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Program_JobRequest_SELECT_For_Detail_Modify"

            With cmdSQL.Parameters

                .Clear()

                .Add("@JobRequestIdx", SqlDbType.Int).Value = intRequestIdx
                .Add("@DetailIdx", SqlDbType.Int).Value = intDetailIdx

            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            da.Fill(dtDataTable)

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Try
            ' When the procedure returns several rows, each one overwrites the controls, so the
            ' last row wins; when it returns none, the controls keep their constructor and Load
            ' values.
            If dtDataTable.Rows.Count > 0 Then

                For Each dtRow As DataRow In dtDataTable.Rows
                    txtTitle.Text = dtRow("Title").ToString
                    txtFormText.Text = dtRow("FormText").ToString
                    ' The combo must already be filled by Load for this selection to find the
                    ' level value.
                    DF.fnSetComboIdx(cboLevel, dtRow("JobLevel"))
                    txtTargetMember.Text = dtRow("TargetMember").ToString
                    strProgramName = dtRow("ProgramName").ToString

                    ' Detail fields are only copied for an existing detail; with DetailIdx 0 only
                    ' the shared request fields above are shown.
                    If intDetailIdx > 0 Then
                        txtRequester.Text = dtRow("Writer").ToString
                        txtFeedBack.Text = dtRow("FeedBack").ToString
                        txtAnswer.Text = dtRow("Answer").ToString
                        txtRequest.Text = dtRow("RequestMemo").ToString
                        strUserID = dtRow("UserID").ToString
                        strUserName = dtRow("UserName").ToString
                        txtTargetVersion.Text = dtRow("TargetVersion").ToString
                        txtErrorRout.Text = dtRow("ErrorRout").ToString

                        ' A value other than A to D leaves every radio button unchecked, so
                        ' validation will then ask the user to pick one.
                        Select Case dtRow("UserTest").ToString
                            Case "A"
                                rdoTestA.Checked = True
                            Case "B"
                                rdoTestB.Checked = True
                            Case "C"
                                rdoTestC.Checked = True
                            Case "D"
                                rdoTestD.Checked = True
                        End Select                        
                    End If
                Next

                ' Once an existing request is loaded, title, form text and requester are locked so
                ' only the detail fields remain editable.
                txtTitle.ReadOnly = True
                txtFormText.ReadOnly = True
                txtRequester.ReadOnly = True


            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the procedure returns a positive index.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim isSaveComplete As Boolean = False

        Dim intReturnCode As Integer = 0


        'Insert 
        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_Program_JobRequest_INSERT"
            With cmdSQL.Parameters
                .Clear()

                .Add("@JobRequestIdx", SqlDbType.Int).Value = intRequestIdx
                .Add("@ProgramName", SqlDbType.VarChar).Value = strProgramName
                .Add("@FormText", SqlDbType.VarChar).Value = txtFormText.Text
                .Add("@Title", SqlDbType.VarChar).Value = txtTitle.Text
                .Add("@JobLevel", SqlDbType.TinyInt).Value = DF.fnComboData(cboLevel)
                .Add("@Status", SqlDbType.VarChar).Value = DF.fnComboData(cboStatus)
                .Add("@UserID", SqlDbType.VarChar).Value = strUserID
                .Add("@DetailIdx", SqlDbType.VarChar).Value = intDetailIdx
                .Add("@RequestMemo", SqlDbType.VarChar).Value = txtRequest.Text
                .Add("@FeedBack", SqlDbType.VarChar).Value = txtFeedBack.Text
                .Add("@Writer", SqlDbType.VarChar).Value = txtRequester.Text
                .Add("@SecretMemo", SqlDbType.VarChar).Value = ""
                .Add("@Answer", SqlDbType.VarChar).Value = txtAnswer.Text
                .Add("@TargetMember", SqlDbType.VarChar).Value = txtTargetMember.Text
                .Add("@ErrorRout", SqlDbType.VarChar).Value = txtErrorRout.Text
                ' Set by lfnDataVelidate, which must run first or the last chosen value (or an
                ' empty string) is sent.
                .Add("@UserTest", SqlDbType.VarChar).Value = strUserTestDiv
                .Add("@TargetVersion", SqlDbType.VarChar).Value = txtTargetVersion.Text
            End With
            strConn.Open()
            ' An ExecuteScalar result of Nothing converts to 0, and an exception also leaves the
            ' code at 0.
            intReturnCode = CInt(cmdSQL.ExecuteScalar)
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            strConn.Close()
        End Try
        ' For example, a return of 57 marks success and stores 57 as the request index; 0 fails
        ' silently apart from any exception already reported; a negative value is reported with
        ' the procedure name.
        Select Case intReturnCode
            Case Is > 0
                isSaveComplete = True
                intRequestIdx = intReturnCode
            Case 0
            Case Else
                DF.fnErrorReportNcontrol(Me.Text, cmdSQL.CommandText)
        End Select


        Return isSaveComplete
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, so the user is sent to one problem at a
    ''' time.
    ''' </summary>
    Private Function lfnDataVelidate() As Boolean
        Dim isValid As Boolean = True

        isValid = DF.fnValidTextBox(txtTitle, "제목")
        If Not isValid Then Return False


        isValid = DF.fnValidTextBox(txtFormText, "폼이름")
        If Not isValid Then Return False

        isValid = DF.fnValidTextBox(txtRequest, "메모")
        If Not isValid Then Return False

        If rdoTestA.Checked Then strUserTestDiv = "A"
        If rdoTestB.Checked Then strUserTestDiv = "B"
        If rdoTestC.Checked Then strUserTestDiv = "C"
        If rdoTestD.Checked Then strUserTestDiv = "D"

        ' The field is never cleared, so a choice made on an earlier failed attempt still counts
        ' here.
        If strUserTestDiv.Length = 0 Then
            MsgBox("접수자 테스트 여부를 선택해주세요.", MsgBoxStyle.Exclamation)
            rdoTestA.Focus()
            isValid = False
            Return False
        End If

        Return isValid
    End Function

    '추가감리
    Public Sub New(ByVal RequestIdx As Integer, ByVal DetailIdx As Integer, ByVal AdminTF As Boolean, ByVal UserName As String, ByVal UserId As String)
        ' Opens an existing entry without a list form to refresh after saving.
        Call Me.New(RequestIdx, DetailIdx, AdminTF, UserName, UserId, Nothing)
    End Sub

    Public Sub New(ByVal RequestIdx As Integer, ByVal DetailIdx As Integer, ByVal AdminTF As Boolean, ByVal UserName As String, ByVal UserId As String, ByVal infrmList As frmJobRequestList)

        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '초기화 코드는 InitializeComponent() 호출 뒤에 추가하십시오.
        intRequestIdx = RequestIdx
        intDetailIdx = DetailIdx
        isAdminTF = AdminTF
        strUserName = UserName
        strUserID = UserId
        ' The requester defaults to the current user but is replaced by the stored writer when an
        ' existing detail is loaded.
        txtRequester.Text = strUserName

        frmList = infrmList
    End Sub


    Dim strUserTestDiv As String = ""
    '신규 감리
    Public Sub New(ByVal strInProgramName As String, ByVal AdminTF As Boolean, ByVal UserName As String, ByVal UserId As String)
        ' The shorter overloads fill in an empty form text and no list form.
        Call Me.New(strInProgramName, AdminTF, UserName, UserId, "")
    End Sub
    Public Sub New(ByVal strInProgramName As String, ByVal AdminTF As Boolean, ByVal UserName As String, ByVal UserId As String, ByVal strMeText As String)
        Call Me.New(strInProgramName, AdminTF, UserName, UserId, strMeText, Nothing)
    End Sub
    Public Sub New(ByVal strInProgramName As String, ByVal AdminTF As Boolean, ByVal UserName As String, ByVal UserId As String, ByVal strMeText As String, ByVal infrmList As frmJobRequestList)

        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '초기화 코드는 InitializeComponent() 호출 뒤에 추가하십시오.

        isAdminTF = AdminTF
        strProgramName = strInProgramName
        strUserName = UserName
        strUserID = UserId
        txtRequester.Text = strUserName
        ' Prefills the form text, which validation requires to be non-empty.
        txtFormText.Text = strMeText

        frmList = infrmList
    End Sub

    ''' <summary>
    ''' The combos are filled before lfnUpdateInfo runs so the loaded level can be selected in them.
    ''' </summary>
    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblAnswer.Visible = isAdminTF
        txtAnswer.Visible = isAdminTF
        lblTargetVersion.Visible = isAdminTF
        txtTargetVersion.Visible = isAdminTF
        txtFeedBack.Enabled = isAdminTF
        txtFeedBack.ReadOnly = Not isAdminTF
        btnFeedBack.Visible = isAdminTF

        ' This default is overwritten by the stored answer when an existing detail is read.
        txtAnswer.Text = strUserName

        Try
            frmJobRequestList.fnSetComboJobRequestLevel(cboLevel, False)
            frmJobRequestList.fnSetComboJobRequestStatus(cboStatus, False)

            isFormLoadComplete = True

            If intRequestIdx > 0 Then
                lfnUpdateInfo()
            End If

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnItemAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled during save to block repeat clicks; every path that does not close the form
        ' turns it back on.
        btnOK.Enabled = False
        If Not lfnDataVelidate() Then
            btnOK.Enabled = True
            Exit Sub
        End If
        
        If lfnSave() Then
            If frmList IsNot Nothing Then
                ' Only refreshes when a list form was passed to the constructor.
                frmList.fnFormUpdate(1)
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            DF.fnShowMsg("오류보고가 성공적으로 등록되었습니다.", 2)
            Me.Close()
        End If

        btnOK.Enabled = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnFeedBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFeedBack.Click
        ' Adds a fixed note to the feedback text and moves the status combo to "E"; both are saved
        ' only when OK is pressed.
        txtFeedBack.AppendText("수정되었습니다.")

        DF.fnSetComboIdx(cboStatus, "E")
    End Sub

    Private Sub btnStatusUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStatusUpdate.Click
        ' Only changes the combo selection; nothing is written until the form is saved.
        DF.fnSetComboIdx(cboStatus, "E")
    End Sub
End Class
