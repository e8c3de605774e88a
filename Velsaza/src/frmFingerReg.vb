' Enrolls or deletes a member's fingerprint through a dialog. On load it starts the Suprema
' scanner manager, picks the first scanner, opens the local fingerprint database and looks up the
' member in SQL Server. The Read button captures two templates in a row with a pause between them,
' and it enables Save only when both captures succeed. Save and Delete call stored procedures
' keyed by the member number loaded at startup and the division passed to the constructor, and
' they close the dialog with OK on success. All database methods share one SqlConnection and one
' SqlCommand, and each method opens and closes the connection itself.
Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Suprema

Partial Public Class frmFingerReg
    Inherits System.Windows.Forms.Form

#Region "▣ Variable Defined ----------------------------------------------------------------"

    ''' <summary>
    ''' One connection is shared by every query here; each method opens it on entry and closes it in
    ''' Finally, so database calls must not overlap.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' One command is reused for the member lookup and both stored procedures; each caller clears
    ''' Parameters and sets CommandText before executing.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()
    Dim dr As SqlDataReader

    'Fingerprint interface variable
    Private m_ScannerManager As UFScannerManager
    ''' <summary>
    ''' Set to the first scanner in the manager's list during initialization and Nothing until then,
    ''' so capturing depends on sbInitFingerScanner having succeeded.
    ''' </summary>
    Private m_Scanner As UFScanner
    Private m_Matcher As UFMatcher
    ''' <summary>
    ''' Created only after a scanner is found; it stays Nothing if initialization stops earlier,
    ''' which the close path checks for.
    ''' </summary>
    Private m_Database As UFDatabase
    Private m_strError As String
    'Fingerprint Template
    Private m_Template1() As Byte
    ''' <summary>
    ''' Byte count reported by Extract for the first capture; ExtractTemplate resets it to 0 before
    ''' each read.
    ''' </summary>
    Private m_Template1Size As Integer
    Private m_Template2() As Byte
    Private m_Template2Size As Integer

    ''' <summary>
    ''' Used as the upper bound in ReDim, so each template buffer holds 385 bytes (indices 0 to
    ''' 384).
    ''' </summary>
    Private Const MAX_TEMPLATE_SIZE As Integer = 384
    Private Const MAX_TEMPLATE_NUM As Integer = 50

    '회원정보 변수
    Private strMemberCode As String
    Private strMemberDiv As String
    Private intIdentityNO As Integer = 0


#End Region

    '========================================================================================
    '학생자료에서 호출할때는  strMemberDiv = 'M'
    '사용자자료에서 호출할때는 strMemberDiv = 'U'
    '========================================================================================
    Public Sub New(ByVal inMemberCode As String, ByVal inMemberDiv As String)

        MyBase.New()

        'Windows Form 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        'InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        strMemberCode = inMemberCode
        ' Decides which table sbUpdateMemberInfo queries, and is passed unchanged to both stored
        ' procedures.
        strMemberDiv = inMemberDiv

    End Sub

#Region "▣ Form EventsCode ----------------------------------------------------------------"

    Private Sub frmFingerReg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Create UFScanner manager
        m_ScannerManager = New UFScannerManager(Me)
        m_Scanner = Nothing
        m_Matcher = Nothing
        m_Database = Nothing
        ' The buffers must exist before ExtractTemplate hands them ByRef to the scanner's Extract
        ' call.
        ReDim m_Template1(MAX_TEMPLATE_SIZE)
        ReDim m_Template2(MAX_TEMPLATE_SIZE)
        '------------------------------------------------------------------------------
        'Init Finger Scanner
        '------------------------------------------------------------------------------
        If sbInitFingerScanner() Then
            btnRead.Enabled = True
            lblMessage.Text = "※ 읽기버튼을 눌러 주세요."
        Else
            lblMessage.Text = "※ 초기화를 실패하였습니다."
        End If
        sbUpdateMemberInfo()

    End Sub

    Private Sub frmFingerReg_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Runs even when initialization failed, because Load always creates the manager object.
        sbUnInitFingerScanner()
    End Sub

#End Region

#Region "▣ User defined functions  --------------------------------------------------------"

    '-----------------------------------------------------------------------------------------
    'Pro : sbInitFingerScanner
    'Desc  : 지문인식기 초기화
    '-----------------------------------------------------------------------------------------
    Private Function sbInitFingerScanner() As Boolean

        Try
            ' Init scanner manager
            Cursor.Current = Cursors.WaitCursor
            Dim res As UFS_STATUS = m_ScannerManager.Init()
            Cursor.Current = Me.Cursor
            If (res <> UFS_STATUS.UFS_OK) Then
                UFScanner.GetErrorString(res, m_strError)
                tbxMessage.AppendText("UFScanner Init: " & m_strError & vbCrLf)
                Return False
            End If
            tbxMessage.AppendText("UFScanner Init: OK" & vbCrLf)

            ' With zero scanners the function returns before the database is opened or the matcher
            ' is created.
            Dim nScannerNumber As Integer = m_ScannerManager.Scanners.Count
            tbxMessage.AppendText("UFScanner GetScannerNumber: " & nScannerNumber & vbCrLf)
            If (nScannerNumber = 0) Then
                tbxMessage.AppendText("There's no available scanner" & vbCrLf)
                Return False
            End If
            ' Get first scanner in the list, you may enumerate scanners in the list if there're more than 1 scanner.
            tbxMessage.AppendText("First scanner will be used" & vbCrLf)
            m_Scanner = m_ScannerManager.Scanners(0)
            ' Set timeout to 10000ms
            m_Scanner.Timeout = 10000
            ' Create UFDatabase
            m_Database = New UFDatabase()

            ' Open database
            tbxMessage.AppendText("Select a database file" & vbCrLf)
            ' Builds a Jet OLE DB connection string for a file whose name comes from DBCONN,
            ' resolved against the application's base directory; Open receives an empty user and
            ' password.
            Dim strConnectString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DBCONN.dbconnFingerDBServer) & ";"

            Dim ufdRes As UFD_STATUS = m_Database.Open(strConnectString, "", "")
            If (ufdRes <> UFD_STATUS.UFD_OK) Then
                UFDatabase.GetErrorString(ufdRes, m_strError)
                tbxMessage.AppendText("UFDatabase Open: " & m_strError & vbCrLf)
                Return False
            End If
            tbxMessage.AppendText("UFDatabase Open: OK" & vbCrLf)
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
            Return False
        End Try

        ' Create Matcher
        m_Matcher = New UFMatcher()
        ' Set detect core and security level
        m_Scanner.DetectCore = FINGER_PRINT_CENTERFIND_TF
        m_Matcher.SecurityLevel = FINGER_PRINT_SEQURITYLEVEL

        Return True

    End Function

    Private Sub sbUnInitFingerScanner()

        Try

            ' Uninit scanner manager
            Cursor.Current = Cursors.WaitCursor
            Dim res As UFS_STATUS = m_ScannerManager.Uninit()
            Cursor.Current = Me.Cursor
            If (res <> UFS_STATUS.UFS_OK) Then
                UFScanner.GetErrorString(res, m_strError)
                tbxMessage.AppendText("UFScanner Uninit: " & m_strError & vbCrLf)
            Else
                tbxMessage.AppendText("UFScanner Uninit: OK" & vbCrLf)
            End If
            ' Nothing when initialization stopped before the database was created, so Close is
            ' skipped in that case.
            If Not Object.Equals(m_Database, Nothing) Then
                Dim ufdRes As UFD_STATUS = m_Database.Close()
                If (ufdRes <> UFD_STATUS.UFD_OK) Then
                    UFDatabase.GetErrorString(ufdRes, m_strError)
                    tbxMessage.AppendText("UFDatabase Close: " & m_strError & vbCrLf)
                Else
                    tbxMessage.AppendText("UFDatabase Close: OK" & vbCrLf)
                End If
            End If

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
        End Try

    End Sub

    '-----------------------------------------------------------------------------------------
    'Fn,Pro : sbReadFinger
    'Desc  : 지문인식기에서 지문을 2회 읽어옴
    '-----------------------------------------------------------------------------------------
    Private Sub sbReadFinger()

        'Place finger 1
        'Start capturing
        If Not ExtractTemplate(m_Template1, m_Template1Size, True) Then
            ' A failed first capture ends the read, and Save stays disabled.
            Return
        End If

        COMMONFUNCTION.ShowMsg("지문인식기에 손가락을 때어주세요.", 2)
        lblMessage.Text = "※ 지문인식기에 손가락을 때어주세요."

        ' Blocks the UI thread for 1.5 seconds so the user can lift the finger before the second
        ' capture starts.
        Threading.Thread.Sleep(1500)

        'Extract template
        If Not ExtractTemplate(m_Template2, m_Template2Size, False) Then
            Return
        End If

        'You may also enroll m_Template1 and m_Template2 here.
        tbxMessage.AppendText("Input user data1" & vbCrLf)
        lblMessage.Text = "※ 지문을 정상적으로 읽었습니다. 등록해 주세요."
        ' Save becomes available only after both templates were extracted in this same call.
        btnOk.Enabled = True

    End Sub

    ''' <summary>
    ''' Captures images until one yields a template, and fills Template and TemplateSize through
    ''' ByRef; bFirst only tells DrawCapturedImage which capture this is. Returns False on a failed
    ''' capture or an exception, and True once Extract succeeds.
    ''' </summary>
    Private Function ExtractTemplate(ByRef Template() As Byte, ByRef TemplateSize As Integer, ByVal bFirst As Boolean) As Boolean

        Dim nEnrollQuality As Integer

        Try
            'Start capturing
            m_Scanner.ClearCaptureImageBuffer()
            tbxMessage.AppendText("Place Finger2" & vbCrLf)

            COMMONFUNCTION.ShowMsg("지문인식기에 손가락을 올리세요", 0)
            lblMessage.Text = "※ 지문인식기에 손가락을 올리세요."

            COMMONFUNCTION.ShowMsg("※ 지문인식기에 손가락을 올리세요.", 0)

            TemplateSize = 0
            ' There is no attempt limit: only a successful extract, a failed capture such as the
            ' scanner timeout, or an exception leaves this loop.
            Do While True
                Dim res As UFS_STATUS

                res = m_Scanner.CaptureSingleImage()
                If (res <> UFS_STATUS.UFS_OK) Then
                    UFScanner.GetErrorString(res, m_strError)
                    tbxMessage.AppendText("UFScanner CaptureSingleImage3: " & m_strError & vbCrLf)
                    COMMONFUNCTION.ShowMsg("지문 읽기를 실패하였습니다. 다시 읽어주세요.", 2)
                    lblMessage.Text = "※ 지문 읽기를 실패하였습니다. (시간초과)"
                    Return False
                End If

                DrawCapturedImage(m_Scanner, bFirst)

                'Extract the template from the scanner
                res = m_Scanner.Extract(Template, TemplateSize, nEnrollQuality)
                If (res = UFS_STATUS.UFS_OK) Then
                    tbxMessage.AppendText("UFScanner Extract4: OK" & vbCrLf)
                    Exit Do
                Else

                    UFScanner.GetErrorString(res, m_strError)
                    tbxMessage.AppendText("UFScanner Extract5: " & m_strError & vbCrLf)
                    lblMessage.Text = "※ 지문 읽기를 실패하였습니다. 다시 읽어주세요."

                    ' The scanner's error text is searched for position words in this order, so a
                    ' message containing both left and top shows only the left hint; a message
                    ' matching none shows no hint, and the loop simply captures again.
                    If InStr(m_strError, "left") > 0 Then
                        COMMONFUNCTION.ShowMsg("손가락을 [왼쪽]으로 이동해 주세요.", 0)
                    ElseIf InStr(m_strError, "right") > 0 Then
                        COMMONFUNCTION.ShowMsg("손가락을 [오른쪽]으로 이동해 주세요.", 0)
                    ElseIf InStr(m_strError, "top") > 0 Then
                        COMMONFUNCTION.ShowMsg("손가락을 [위쪽]으로 이동해 주세요.", 0)
                    ElseIf InStr(m_strError, "bottom") > 0 Then
                        COMMONFUNCTION.ShowMsg("손가락을 [아래쪽]으로 이동해 주세요.", 0)
                    ElseIf InStr(m_strError, "detected") > 0 Then
                        COMMONFUNCTION.ShowMsg("손가락의 중심을 찾을 수가 없습니다. 다시 올리세요.", 0)
                    End If
                End If
            Loop
        Catch ex As Exception
            COMMONFUNCTION.ShowMsg("", 1)
            COMMONFUNCTION.ErrorReports(Me.Text, ex)
            Return False
        End Try
        ' Reached only through Exit Do after a successful extract.
        COMMONFUNCTION.ShowMsg("지문을 정상적으로 읽었습니다.", 2)

        Return True

    End Function

    '-----------------------------------------------------------------------------------------
    'Pro : sbUpdateMemberInfo
    'Desc  : 회원정보 DISPLAY
    '-----------------------------------------------------------------------------------------
    Private Sub sbUpdateMemberInfo()

        Try
            Cursor = Cursors.WaitCursor

            strConn.Open()

            ' M reads the Member table by code as text; any other value reads Users by numeric no,
            ' so a non-numeric code makes CInt throw, which is reported below while Finally still
            ' closes the connection.
            If strMemberDiv = "M" Then

                lblCode.Text = "학생번호:"

                cmdSQL.CommandText = "SELECT Code, name, jumin, no FROM Member WHERE code=@code "

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = strMemberCode
                End With

            Else    '학생구분이 "U"일 경우

                lblCode.Text = "사용자ID:"

                cmdSQL.CommandText = "SELECT id as Code, name, no FROM Users WHERE no=@code "

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.Int).Value = CInt(strMemberCode)
                End With

            End If

            dr = cmdSQL.ExecuteReader()

            ' If several rows match, the last row's values remain; with no rows the text boxes and
            ' intIdentityNO keep their previous values.
            If dr.HasRows Then

                While dr.Read

                    txtCode.Text = CStr(dr("Code"))     '학생번호/사용자ID
                    txtName.Text = CStr(dr("name"))     '이름
                    ' The reader's indexer falls back to a case-insensitive match, so NO finds the
                    ' no column.
                    intIdentityNO = CInt(dr("NO"))

                End While

            End If

            dr.Close()

        Catch exc As Exception
            COMMONFUNCTION.ErrorReports(Text, exc.Message, exc.StackTrace)
        Finally
            strConn.Close()         'db연결 종료
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "▣ Form Control Events  ------------------------------------------------------------"

    Private Sub btnRead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRead.Click

        ' Both buttons are disabled during the blocking read so a click cannot start a second
        ' capture or save half-read data; only Read is re-enabled here, and sbReadFinger decides
        ' about Save.
        btnRead.Enabled = False
        btnOk.Enabled = False
        sbReadFinger()
        btnRead.Enabled = True

    End Sub

    '저장버튼
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Setting DialogResult closes a modally shown form and reports OK to the caller; on
        ' failure the dialog stays open.
        If fnSaveFinger() Then Me.DialogResult = DialogResult.OK

    End Sub
    '삭제버튼
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If fnDeleteFinger() Then Me.DialogResult = DialogResult.OK

    End Sub


    '-----------------------------------------------------------------------------
    'Fn : fnSaveFinger() As Boolean       
    'Desc  : 지문 저장
    '-----------------------------------------------------------------------------
    Private Function fnSaveFinger() As Boolean

        Try
            strConn.Open()

            ' This mode stays set on the shared command after the call; the member lookup runs
            ' only at load, before either procedure is called.
            cmdSQL.CommandType = CommandType.StoredProcedure                    'SP를 Call할때는 반드시 지정
            cmdSQL.CommandText = "SP_Insert_FingerPrints"

            With cmdSQL.Parameters

                .Clear()
                .Add("@IdentityNO", SqlDbType.Int).Value = intIdentityNO                    '회원번호
                .Add("@MemberDiv", SqlDbType.Char).Value = strMemberDiv                              '학생/사용자 구분
                ' The buffers from the last read are sent as they are, one parameter for each
                ' capture.
                .Add("@FingerImage1", SqlDbType.VarBinary).Value = m_Template1              '지문템플릿1
                .Add("@FingerImage2", SqlDbType.VarBinary).Value = m_Template2              '지문템플릿2

            End With

            ' Success means at least one affected row; zero rows returns False, so the dialog
            ' stays open.
            If cmdSQL.ExecuteNonQuery() > 0 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex)
            Return False
        Finally
            strConn.Close()

        End Try

    End Function

    '-----------------------------------------------------------------------------
    'Fn : fnDeleteFinger() As Boolean
    'Desc  : 지문 삭제
    '-----------------------------------------------------------------------------
    Private Function fnDeleteFinger() As Boolean

        Try
            strConn.Open()

            ' Deletion needs only the member number and division, so it works without a scanner
            ' read and even when scanner initialization failed.
            cmdSQL.CommandType = CommandType.StoredProcedure                    'SP를 Call할때는 반드시 지정
            cmdSQL.CommandText = "SP_DELETE_FingerPrints"

            With cmdSQL.Parameters

                .Clear()
                .Add("@IdentityNO", SqlDbType.Int).Value = intIdentityNO                    '회원번호
                .Add("@MemberDiv", SqlDbType.Char).Value = strMemberDiv                              '학생/사용자 구분

            End With

            ' As with saving, zero affected rows counts as failure and leaves the dialog open.
            If cmdSQL.ExecuteNonQuery() > 0 Then
                Return True
            Else
                Return False
            End If


        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Text, ex)
            Return False

        Finally
            strConn.Close()

        End Try

    End Function

#End Region

    Private Sub frmFingerReg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        '숨겨진 로그 컨트롤
        If e.Alt AndAlso e.Control AndAlso e.KeyCode = Keys.Back Then
            If tbxMessage.Visible Then
                tbxMessage.Visible = False
            Else
                tbxMessage.Visible = True
            End If
        End If

    End Sub

End Class
