' Lets the user write a new academy board article or edit an existing one, with an optional
' attachment kept on FTP. Load fills the header combo and shows FTP usage. A positive index
' switches to edit mode: the article is loaded, and the form closes unless the current user wrote
' it. OK validates the fields, then saves the article, and the save returns the article index. If
' the attachment changed, it then records the attachment in the database and uploads or deletes
' the FTP file named "<index>.AcaBoard". The FTP completion callback finishes the dialog. intIdx
' carries the index through these steps, and the shared strConn, cmdSQL and dr are opened and
' closed inside each call.
Imports System.Data.SqlClient
Imports NControlLibrary
Imports System.IO
Public Class frmAcademyBoardWrite
    Inherits frmAnParentShowDialog
    ''' <summary>
    ''' 0 for a new article, or the index given to the constructor; it is replaced by the index that
    ''' lfnSave returns and then names the FTP file.
    ''' </summary>
    Dim intIdx As Integer = 0
    ''' <summary>
    ''' Set when a file is picked or removed; only then does OK run the attachment update and FTP
    ''' transfer.
    ''' </summary>
    Private isFileUpdate As Boolean = False     '파일첨부 구분자 

    ''' <summary>
    ''' Attachment size in bytes; 0 means no file, which makes lfnFileUpload delete the FTP file and
    ''' sends FileTF as false.
    ''' </summary>
    Private intFileSize As Integer = 0
    Private strFileFtpName As String = ""

    Private isChangeChk As Boolean = False

    Private CurrentFont As String = ""
    Private CurrentSize As Single = 10.0F

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub

    ''' <summary>
    ''' A positive Idx makes Load fetch that article and check ownership before editing.
    ''' </summary>
    Public Sub New(ByVal Idx As Integer)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        intIdx = Idx
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " + Me.Text)
        fnSetComboBoardHeader(cboBoardHeader, False)

        'FTP 남은 용량 설정
        Dim clsMyList As VARS.clsMyList = fnReturnFtpSize()

        ' Both values are divided by 1024 so the labels read in KB.
        lblUseFileSize.Text = FormatComma(clsMyList.CodeData2 / 1024).ToString + "KB"
        lblRemaindFileSize.Text = FormatComma(clsMyList.CodeData / 1024).ToString + "KB"

        If CDbl(clsMyList.CodeData) > 0 Then
            ' The width is the ratio of CodeData2 to CodeData times 400 pixels, e.g. 100 and 400
            ' give 0.25 * 400 = 100 px; the check above avoids dividing by zero.
            lblUseGraph.Size = New Size(Int((clsMyList.CodeData2 / clsMyList.CodeData) * 400), 20)
        Else
            lblUseGraph.Size = New Size(0, 20)
        End If

        'Label 작성자 설정

        txtBoardWriter.Text = VARS.LOGIN_USER_NAME + "(" + VARS.LOGIN_USER_ID + ")"

        ' Only admin users see the secret option and its password box.
        chkSecret.Visible = VARS.IS_ADMIN_USER
        txtPassword.Visible = VARS.IS_ADMIN_USER

        Try
            ' lfnUpdateInfo returns False for an article written by someone else, for a missing
            ' row and after a caught error, so each of these closes the form.
            If intIdx > 0 Then
                If lfnUpdateInfo() = False Then
                    MsgBox("수정 가능한 정보가 아닙니다." + vbNewLine + "입력한 사람만 수정이 가능합니다.", MsgBoxStyle.Exclamation)
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        End Try

    End Sub

    Private Sub chkSecret_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecret.CheckedChanged

        ' Secret and notify exclude each other: checking secret clears and disables notify, and
        ' unchecking it only re-enables notify.
        If chkNotify.Checked Then chkNotify.Checked = Not chkSecret.Checked
        chkNotify.Enabled = Not chkSecret.Checked

        txtPassword.Enabled = chkSecret.Checked

    End Sub

    ''' <summary>
    ''' Every key is swallowed, so the name can't be typed. "." or Backspace offers to remove the
    ''' attachment, which sets size 0 and marks a change so OK clears the record and deletes the FTP
    ''' file.
    ''' </summary>
    Private Sub txtFileName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFileName.KeyPress
        'txtFileName에서 엔터 및 삭제 처리
        If e.KeyChar = "." Or e.KeyChar = Chr(8) Then
            If MsgBox("첨부 파일을 삭제하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                intFileSize = 0
                txtFileName.Tag = ""
                txtFileName.Text = ""
                isFileUpdate = True
            End If
        End If
        e.Handled = True
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        '첨부 파일 찾기
        Try
            If opdAttach.ShowDialog = Windows.Forms.DialogResult.OK Then
                intFileSize = 0

                Dim ph As New FileInfo(opdAttach.FileName)
                ' &H500000 is 5,242,880 bytes; a larger file is refused and leaves the size at the
                ' 0 set just above.
                If ph.Length > &H500000 Then 'MEMO:5MB
                    MsgBox("한번에 첨부할 수 있는 파일 사이즈는 5MB미만 이어야 합니다.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    intFileSize = CInt(ph.Length)
                End If

                ' The progress bar counts bytes, so its maximum is the file size.
                pgbUpLoad.Maximum = intFileSize

                ' The separator count is the index of the last path segment, e.g. "C:\docs\a.txt"
                ' has 2, so Split()(2) is "a.txt". Tag keeps the full path for the upload.
                Dim intCount As Integer = opdAttach.FileName.Length - opdAttach.FileName.Replace(IO.Path.DirectorySeparatorChar, "").Length
                txtFileName.Tag = opdAttach.FileName
                txtFileName.Text = opdAttach.FileName.Split(IO.Path.DirectorySeparatorChar)(intCount)

                isFileUpdate = True
                pgbUpLoad.Value = 0

            End If
        Catch ex As Exception
            ' Any exception while opening or measuring the file is shown as the file being in use.
            MsgBox("사용중인 파일은 첨부할 수 없습니다. " + vbNewLine + _
                   "열려있는 문서를 닫고 다시 시도하세요", MsgBoxStyle.Exclamation)
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled to block double submits; each failure path, the no-attachment success and the
        ' FTP callback enable it again.
        btnOK.Enabled = False
        '데이터 체크
        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        '첨부 파일 확인
        Dim isComplite As Boolean = lfnSave()
        ' The article is saved first so intIdx holds a real index before the attachment record and
        ' FTP name use it.
        If isComplite = True Then
            fnAddWorking(Me.Text, "입력/수정")
            If isFileUpdate = True Then
                '첨부파일 업로드 
                If lfnFileUpload() = False Then
                    btnOK.Enabled = True
                    MsgBox("첨부파일 업데이트를 실패하엿습니다.", MsgBoxStyle.Exclamation)
                End If
            Else
                COMMONFUNCTION.ShowMsg("게시물 작성이 완료되었습니다.", 2)
                DialogResult = Windows.Forms.DialogResult.OK
                btnOK.Enabled = True
            End If
        End If

    End Sub

#Region "Function"
    ''' <summary>
    ''' Fills the controls from the stored article and returns whether its UserId equals the login
    ''' user id; with several rows the last one decides.
    ''' </summary>
    Private Function lfnUpdateInfo() As Boolean
        lfnUpdateInfo = False
        Dim intComboIndex As Integer = -1

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_SELECT_Aca_Board_Article_One"

                With .Parameters
                    .Clear()
                    .Add("@ArticleIdx", SqlDbType.Int).Value = intIdx
                End With

                dr = .ExecuteReader

                If dr.HasRows Then
                    While dr.Read
                        txtBoardTitle.Text = dr("ArticleTitle").ToString
                        txtBoardWriter.Text = dr("UserName") & "(" & dr("UserId") & ")"
                        txtContents.Text = dr("ArticleContents")
                        chkNotify.Checked = dr("NotifyTF")
                        chkSecret.Checked = dr("SecretTF")

                        txtFileName.Text = dr("FileName").ToString
                        strFileFtpName = dr("FileFtpName").ToString
                        intFileSize = dr("FileSize")
                        '넘어온 코드값에 대한 말머리 콤보 셋팅
                        intComboIndex = fnCodeToComboIndex(cboBoardHeader, dr("ArticleHeaderIdx").ToString)
                        ' A header code with no matching item falls back to the first item, if the
                        ' combo has any.
                        If intComboIndex = -1 Then
                            If cboBoardHeader.Items.Count > 0 Then
                                cboBoardHeader.SelectedIndex = 0
                            End If
                        Else
                            cboBoardHeader.SelectedIndex = intComboIndex
                        End If
                        lfnUpdateInfo = LOGIN_USER_ID = dr("UserId")
                    End While
                Else
                    COMMONFUNCTION.ErrorReports(Me.Text, .CommandText, intIdx)
                End If
                dr.Close()
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Lists every installed font family name, then selects "굴림" by text.
    ''' </summary>
    Private Sub fnlSetComboFontName(ByVal cboCombo As ComboBox)
        For iLoop As Integer = 1 To FontFamily.Families.Length
            cboCombo.Items.Add(FontFamily.Families(iLoop - 1).Name)
        Next
        cboCombo.Text = "굴림"
    End Sub

    Private Sub fnlSetComboFontSize(ByVal cboCombo As ComboBox)
        ' Adds sizes 6 through 64 inclusive, 59 entries, then selects 10.
        For iLoop As Integer = 6 To 64
            cboCombo.Items.Add(iLoop)
        Next
        cboCombo.Text = "10"
    End Sub

    ''' <summary>
    ''' Returns True only when the procedure returns a positive index, which then becomes intIdx. A
    ''' 0 fails quietly, and a negative value is reported. An exception leaves the value at 0, so it
    ''' is reported once and then treated as a quiet failure.
    ''' </summary>
    Private Function lfnSave() As Boolean
        Dim intReturnValue As Integer = 0
        lfnSave = False
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_INSERT_Aca_Board_Article"

                With .Parameters
                    .Clear()
                    .Add("@ArticleIdx", SqlDbType.Int).Value = intIdx
                    .Add("@ArticleTitle", SqlDbType.VarChar).Value = txtBoardTitle.Text
                    .Add("@ArticleContents", SqlDbType.VarChar).Value = txtContents.Text
                    .Add("@NotifyTF", SqlDbType.Bit).Value = chkNotify.Checked
                    .Add("@SecretTF", SqlDbType.Bit).Value = chkSecret.Checked
                    .Add("@Password", SqlDbType.VarChar).Value = txtPassword.Text
                    .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                    .Add("@UserName", SqlDbType.VarChar).Value = VARS.LOGIN_USER_NAME
                    ' A disabled header combo sends NULL; otherwise the selected item must be a
                    ' clsMyList, whose CodeData is the header index.
                    If cboBoardHeader.Enabled = True Then
                        .Add("@ArticleHeaderIdx", SqlDbType.Int).Value = CType(cboBoardHeader.SelectedItem, VARS.clsMyList).CodeData
                    Else
                        .Add("@ArticleHeaderIdx", SqlDbType.Int).Value = DBNull.Value
                    End If

                End With

                intReturnValue = .ExecuteScalar
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
            strConn.Close()
        End Try

        Select Case intReturnValue
            Case Is > 0
                intIdx = intReturnValue
                lfnSave = True
            Case 0
                btnOK.Enabled = True
            Case Else
                btnOK.Enabled = True
                COMMONFUNCTION.ErrorReports(Me.Text, cmdSQL.CommandText, intReturnValue)
        End Select
    End Function

    ''' <summary>
    ''' Returns True once the database record is updated and the transfer has started; the outcome
    ''' arrives later through fnlFtpEvent. The upload panel is shown only for the length of this
    ''' call.
    ''' </summary>
    Private Function lfnFileUpload() As Boolean
        lfnFileUpload = False
        Try
            pnlUpload.Visible = True
            '첨부파일 Update Work Start
            If fnFileUpdated_Complite(intIdx, txtFileName.Text, intIdx & ".AcaBoard", intFileSize) = True Then
                'FTP Upload
                Dim clsFtp As New ClsFileUpDown(ClsFileUpDown.FtpSelect.AcademyBoard, pgbUpLoad)
                ' The handler re-enables OK and closes the dialog on success, so it has to be
                ' attached before the transfer starts.
                AddHandler clsFtp.eventComplite, AddressOf fnlFtpEvent

                pgbUpLoad.Value = 1
                ' With no file the FTP copy is deleted and the callback is raised directly with
                ' code 0, which follows the success path.
                If intFileSize = 0 Then
                    clsFtp.fnfileDelete(intIdx & ".AcaBoard")
                    fnlFtpEvent("", "", 0)
                Else
                    clsFtp.fnfileUpLoad(CType(txtFileName.Tag, String), intIdx & ".AcaBoard")
                End If

                lfnFileUpload = True
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        Finally
            pnlUpload.Visible = False
        End Try

    End Function

    ''' <summary>
    ''' Shared and opens its own connection from DBCONN instead of the form's strConn, so it can run
    ''' without an instance, as fnlFtpEvent does to clear a record.
    ''' </summary>
    Public Shared Function fnFileUpdated_Complite(ByVal intidx As Integer, ByVal strLocalName As String, ByVal strDBName As String, ByVal intUpFileSize As Integer) As Boolean
        fnFileUpdated_Complite = False
        Dim intReturnValue As Integer = 0
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            With cmd
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_UPDATE_Aca_Board_Article_Attach"
                With .Parameters
                    .Clear()
                    .Add("@ArticleIdx", SqlDbType.Int).Value = intidx
                    .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
                    .Add("@FileName", SqlDbType.VarChar).Value = strLocalName
                    .Add("@FileFtpName", SqlDbType.VarChar).Value = strDBName
                    .Add("@FileSize", SqlDbType.Int).Value = intUpFileSize
                    ' FileTF is true only for a non-zero size, so a call with size 0 marks the
                    ' article as having no attachment.
                    .Add("@FileTF", SqlDbType.Bit).Value = intUpFileSize > 0

                End With
                intReturnValue = .ExecuteScalar
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("frmAcaDemyBoardWrite::fnFileUpdated_Complite1", ex)
        Finally
            conn.Close()
        End Try

        Select Case intReturnValue
            ' A positive scalar is success and -55 means FTP space ran out. Anything else,
            ' including 0 left by a caught exception, is reported as an error.
            Case Is > 0
                intidx = intReturnValue
                fnFileUpdated_Complite = True
            Case -55
                MsgBox("남은 용량이 부족합니다." + vbNewLine + "첨부 파일 전송이 취소되었습니다.", MsgBoxStyle.Exclamation)
            Case Else
                COMMONFUNCTION.ErrorReports("frmAcaDemyBoardWrite::fnFileUpdated_Complite2", cmd.CommandText, intReturnValue)
        End Select
    End Function

    ''' <summary>
    ''' Code -404 clears the attachment record with an empty name and size 0 before warning, and any
    ''' other non-zero code only warns. 0 sets DialogResult to OK, which closes a form shown with
    ''' ShowDialog.
    ''' </summary>
    Private Sub fnlFtpEvent(ByVal strLocalName As String, ByVal strDBName As String, ByVal intErrorCode As Integer)
        btnOK.Enabled = True
        If intErrorCode = -404 Then
            fnFileUpdated_Complite(intIdx, "", "", 0)
            '마직막 파일 다운로드후 0건의 파일 다운로드건에 대한 첨부파일 정보 초기화
            MsgBox("파일 전송중 오류가 발생하였습니다", MsgBoxStyle.Exclamation)
        ElseIf intErrorCode <> 0 Then
            MsgBox("파일 전송중 오류가 발생하였습니다", MsgBoxStyle.Exclamation)
        Else
            COMMONFUNCTION.ShowMsg("파일 전송이 완료되었습니다.", 2)
            DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub

    '데이터 체크
    Private Function lfnDataVelidate() As Boolean
        ' Checks the title, then the contents, then the password only when secret is checked; it
        ' stops at the first empty box, which gets focus.
        lfnDataVelidate = True

        'MEMO:제목 입력여부 체크
        lfnDataVelidate = lfnDataVelidateTextBox(txtBoardTitle, "제목")
        If lfnDataVelidate = False Then Return False

        'MEMO:내용 입력여부 체크
        lfnDataVelidate = lfnDataVelidateTextBox(txtContents, "내용")
        If lfnDataVelidate = False Then Return False

        If chkSecret.Checked = True Then
            'MEMO: 비밀번호 입력확인
            lfnDataVelidate = lfnDataVelidateTextBox(txtPassword, "비밀번호")
            If lfnDataVelidate = False Then Return False
        End If

    End Function

    Private Function lfnDataVelidateTextBox(ByVal txtTextBox As TextBox, ByVal strName As String) As Boolean
        lfnDataVelidateTextBox = True
        ' Only an empty string fails, so text of just spaces passes.
        If txtTextBox.Text.Length = 0 Then
            MsgBox(strName + "을(를) 입력하세요", MsgBoxStyle.Information)
            txtTextBox.Focus()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same message as the TextBox version, but it tests a length the caller supplies and moves no
    ''' focus.
    ''' </summary>
    Private Function lfnDataVelidateTextBox(ByVal intLength As Integer, ByVal strName As String) As Boolean
        lfnDataVelidateTextBox = True
        If intLength = 0 Then
            MsgBox(strName + "을(를) 입력하세요", MsgBoxStyle.Information)
            Return False
        End If
    End Function


#End Region
#Region "Control Event"

#End Region

End Class
