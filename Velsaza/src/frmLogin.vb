#Region " Imports Namespace "

Imports System.Data.SqlClient
Imports System.Net

#End Region

Public Class frmLogin

#Region "DB 연결정보 정의 / 변수 선언 "

    '로그인 과정에서 사용하는 지역변수 정의
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

#End Region

    '마지막 로그인 자동로그인 변수
    Public AutoLogin As Boolean = False

#Region "폼 로딩 및 초기화 / 폼 활성화"

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '버전 표시
        lblVersion.Text = "Ver. " & Application.ProductVersion

        'ID저장
        chkIsIDsave.Checked = CBool(DBCONN.rk.GetValue("IsSaved", False))
        If chkIsIDsave.Checked AndAlso txtUserID.Text.Length = 0 Then
            txtUserID.Text = CStr(DBCONN.rk.GetValue("SavedID", ""))
        End If

        '패스워드 저장
        chkIsPwdSave.Checked = CBool(DBCONN.rk.GetValue("LOGIN_PW_SAVE", False))
        If chkIsPwdSave.Checked AndAlso txtUserPwd.Text.Length = 0 Then
            txtUserPwd.Text = CStr(DBCONN.rk.GetValue("LOGIN_PW", ""))
        End If

        If CBool(DBCONN.rk.GetValue("AutoLogin", False)) Then
            AutoLogin = True
        End If

        'AutoLogin기능 사용중일때 실행
        If AutoLogin Then
            Call DirectLogin()
        End If

    End Sub

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        'AutoLogin기능 미사용중일때는 ID, PW정보를 입력받는다
        If Not txtUserID.Text.Trim = "" Then
            txtUserPwd.Focus()
        Else
            txtUserID.Focus()
        End If

    End Sub

#End Region

#Region "각종 이벤트 및 버튼 클릭 이벤트"

    Private Sub txtUser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserID.TextChanged, txtUserPwd.TextChanged

        If txtUserID.Text.Length > 0 And txtUserPwd.Text.Length > 0 Then
            btnLogin.Enabled = True
        Else
            btnLogin.Enabled = False
        End If

    End Sub

    Private Sub chkIsPwdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIsPwdSave.Click
        If chkIsPwdSave.Checked Then
            If MsgBox("비밀번호를 저장하시겠습니까?" & vbCrLf & _
                      "단, 게임방, 학원등 공공장소에서 이용시 개인정보가 유출될 수 있으니 조심하여 주십시오.", _
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                chkIsPwdSave.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' 로그인 버튼 클릭!
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        Call DirectLogin()

    End Sub

    ''' <summary>
    ''' 로그인 프로세스
    ''' </summary>
    Private Sub DirectLogin()

        pnlLogin.Enabled = False
        pnlLoading.Visible = True : pnlLoading.Refresh()

        'IP 수집 변수(로그인 기록용)
        Dim ip() As System.Net.IPAddress
        Dim hostEntry As System.Net.IPHostEntry
        Dim strhostname As String
        strhostname = Dns.GetHostName()
        hostEntry = Dns.GetHostByName(strhostname)
        Dim ipAddr As IPAddress                     '변수선언 : ip address
        ip = hostEntry.AddressList
        For Each ipAddr In ip                       '시스템이 가진 모든 ip를 ip주소변수에 차례로 대입
            strhostname = ipAddr.ToString           '호스트네임에 ip할당
        Next

        '아이디 존재확인 선처리
        If Not LoginAdmin() Then
            If Not LoginChecking() Then
                MsgBox("잘못된 이용자 아이디이거나 비밀번호입니다.", MsgBoxStyle.Critical)
                Call LoginError()
                '메시지 발생 > 로그인 실패로 빠짐
                Exit Sub
            End If
        End If

        '학원 이용 상태 확인
        Select Case VARS.ACADEMY_STATUS
            Case "A"    '정상
            Case "B"    '납부대기...
                MsgBox("이용요금 납부일이 지났습니다." & vbCrLf & "에듀그램 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical)
            Case "C"    '계약해지
                MsgBox("이용요금 납부일이 지났습니다." & vbCrLf & "에듀그램 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical)
            Case "F"    '이용중지
                MsgBox("이용요금 납부일이 지났습니다." & vbCrLf & "에듀그램 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다.", MsgBoxStyle.Critical)
                Call LoginError()
                Exit Sub
            Case "N"    '기본
            Case "Q"    '계약해지 신청중
                MsgBox("에듀그램 이용 종료 신청중입니다.", MsgBoxStyle.Information)
            Case "X"    '정상해지 이용종료
                MsgBox("정상 해지 이용 종료 되었습니다." & vbCrLf & "에듀그램 서비스를 이용할 수 없습니다.", MsgBoxStyle.Information)
                Call LoginError()
                Exit Sub
            Case Else
        End Select

        '목표 db 연결 불능!
        Try
            strConn = New SqlConnection(DBCONN.ConnectionString)
            cmdSQL = New SqlCommand("", strConn)
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        '요일 구하기
        If Not CheckingCurrentTime() Then
            Exit Sub
        End If

        VARS.LOGIN_USER_PWD = txtUserPwd.Text

        '로그기록 - 로그인 기록 작성
        Call COMMONFUNCTION.WritingSystemLog(VARS.ACADEMY_CODE, VARS.LOGIN_USER_ID, strhostname)
        '로그인시 출근 처리
        Call ATTENDCHECK.AttendCheckLoginUser(0)

        If chkIsIDsave.Checked Then
            DBCONN.rk.SetValue("IsSaved", CBool(True))            '아이디저장 여부 여부
            DBCONN.rk.SetValue("SavedID", CStr(txtUserID.Text))   '아이디
        Else
            DBCONN.rk.SetValue("IsSaved", CBool(False))           '아이디저장 여부
            DBCONN.rk.SetValue("SavedID", CStr(""))               '아이디
        End If

        If chkIsPwdSave.Checked Then
            DBCONN.rk.SetValue("LOGIN_PW_SAVE", CBool(True))      '패스워드저장 여부
            DBCONN.rk.SetValue("LOGIN_PW", CStr(txtUserPwd.Text)) '패스워드
        Else
            DBCONN.rk.SetValue("LOGIN_PW_SAVE", CBool(False))     '패스워드저장 여부
            DBCONN.rk.SetValue("LOGIN_PW", CStr(""))              '패스워드
        End If

        Call pbStep("로그인을 준비합니다.")

        pbLogin.Value = pbLogin.Maximum
        Me.DialogResult = DialogResult.OK
        pnlLogin.Enabled = True

    End Sub

#Region "로그인 처리 서브루틴들 : LoginChecking > DirectLogin에서 사용"

    ''' <summary>
    ''' 요일, 시간을 체크하여 정상 이용가능 시간인지를 확인.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CheckingCurrentTime() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 관리자 로그인 여부 확인, 아니면 앞서 실행된 방식대로 
    ''' </summary>
    ''' <returns>관리자아이디면 true, 아니면 false를 리턴</returns>
    ''' <remarks></remarks>
    Private Function LoginAdmin() As Boolean
        Try
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "Velsaza..SP_GET_LOGIN_A"
                With .Parameters
                    .Clear()
                    .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                    .Add("@Pwd", SqlDbType.VarChar).Value = txtUserPwd.Text
                End With
                If .ExecuteScalar = 0 Then
                    Return False    '일반로그인으로 넘긴다.
                Else
                    '이번에는 select문
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "Velsaza..SP_GET_LOGIN_B"
                    With .Parameters
                        .Clear()
                        .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
                    End With
                    VARS.LOGIN_USER_ID = txtUserID.Text                     '멘토 아이디
                    VARS.LOGIN_USER_NAME = CStr(.ExecuteScalar)             '멘토 이름

                    .CommandType = CommandType.StoredProcedure            '아이디, 패스워드 조합으로 존재하는 아이디 확인
                    .CommandText = "Velsaza..SP_GET_LOGIN_C"
                    If CInt(.ExecuteScalar) = 1 Then                                '존재하는 아이디
                        .CommandType = CommandType.StoredProcedure            '학원 코드 조회
                        .CommandText = "Velsaza..SP_GET_LOGIN_D"

                        dr = .ExecuteReader()
                        If dr.HasRows Then
                            Do While dr.Read()
                                Call pbStep("관리자 정보 로딩중입니다.")
                                VARS.ACADEMY_CODE = dr.Item("AdminCode")        '학원 코드(아이디)
                                VARS.ACADEMY_NAME = dr.Item("aca_name")       '학원 이름
                                VARS.ACADEMY_STATUS = dr.Item("Status")       '학원 상태
                                DBCONN.dbconnName = VARS.ACADEMY_CODE
                                DBCONN.rk.SetValue("ACADEMY_CODE", VARS.ACADEMY_CODE)      '작업할 학원아이디(ACADEMY_CODE) 레지스트리에 기록(마지막 로그인 기록용)
                            Loop
                        End If
                        Return True
                    Else                                                            '존재하지않는 아이디
                        Return False
                    End If
                End If
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' 로그인 처리하고 문제 없으면 true를 리턴
    ''' </summary>
    ''' <returns>문제 없으면 True, 문제 있으면(ID불일치, 비밀번호 불일치 거짓등..) False를 리턴</returns>
    ''' <remarks></remarks>
    Private Function LoginChecking() As Boolean

        VARS.ACADEMY_CODE = DBCONN.rk.GetValue("ACADEMY_CODE", "VelsazaGuest").ToString                'ACADEMY_CODE(마지막 접속 학원코드)를 레지스트리에서 가져온다.

        Try                                                                                     '그 학원코드로 접근, 아이디 확인부터 한다.
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure                      '기본 아이디, 패스워드 존재조회
            cmdSQL.CommandText = "Velsaza..SP_GET_USERLOGIN_A "
            With cmdSQL.Parameters                                                  '주어진 조건에 맞는 데이터 조회 파라메터
                .Clear()
                .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then                                                                  '존재하는 아이디
                Do While dr.Read()
                    VARS.ACADEMY_CODE = dr.Item("AdminCode")                      '레지스트리에 주어진 학원코드로 해당 아이디가 존재
                Loop
            End If
            dr.Close()
        Catch ex As Exception                                                                   '예외처리(연결상 문제점 및 코드상 문제의 경우 예외처리한다)
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try

        '아이디가 존재하지 않거나 아이디, 패스워드 조합이 맞지않을 경우 로그인 취소
        If VARS.ACADEMY_CODE = "VelsazaGuest" Then Return False

        '대상 학원 DB 연결 처리
        Try
            strConn.Open()
            strConn.ChangeDatabase(VARS.ACADEMY_CODE)
            With cmdSQL
                .CommandType = CommandType.StoredProcedure                     '아이디 존재확인
                .CommandText = "SP_GET_USERLOGIN_B"                            '패스워드를 조건에 포함한 조회
                With .Parameters
                    .Clear()
                    .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text '아이디 검색
                    .Add("@Pwd", SqlDbType.VarChar).Value = txtUserPwd.Text   '비밀번호 검색
                End With

                If .ExecuteScalar = 0 Then                                     '존재하지않는 아이디면 로긴 취소
                    Return False
                Else                                                           '존재하는 아이디로 확인되면 선생님 이름 및 학원 정보 조회
                    .CommandType = CommandType.StoredProcedure                '조건에 맞는 ID의 Name 컬럼의 내용을 가지고 온다.
                    .CommandText = "SP_GET_USERLOGIN_C"
                    With .Parameters
                        .Clear()
                        .Add("@UserID", SqlDbType.VarChar).Value = txtUserID.Text  '아이디로 이름 검색
                    End With
                    dr = .ExecuteReader
                    Dim boolCheck As Boolean = False
                    If dr.HasRows Then                                                     '존재하는 아이디
                        Do While dr.Read()
                            VARS.LOGIN_USER_NAME = dr.Item("Name")                        '선생님 이름
                        Loop
                    End If
                    dr.Close()
                    VARS.LOGIN_USER_ID = txtUserID.Text                                     '선생님(멘토) 아이디

                    '학원 정보가져오기
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "Velsaza..SP_GET_USERLOGIN_E"                         '아카데미 테이블에서 학원 이름 요청 서브루틴 콜
                    .Parameters.Clear()
                    .Parameters.Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE     '멘토가 선택한 학원코드

                    dr = .ExecuteReader()
                    If dr.HasRows Then                                                      '존재하는 아이디
                        Do While dr.Read()
                            '정보 읽기
                            DBCONN.dbconnName = VARS.ACADEMY_CODE                                 '선택된 학원 코드가 실제로 접속할 데이터베이스
                            VARS.ACADEMY_NAME = dr.Item("Aca_Name")                               '아카데미 이름 변수에 저장
                            VARS.ACADEMY_STATUS = dr.Item("Status")
                        Loop
                        Return True
                    Else                                                                    '존재하지않는 아이디; 로그인 취소
                        Return False
                    End If
                End If
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' 프로그레스바에서 로드하고 있는 스텝을 출력
    ''' </summary>
    ''' <param name="_text">프로그래스바 값</param>
    ''' <remarks></remarks>
    Private Sub pbStep(ByVal _text As String)

        pbLogin.PerformStep()
        lblLoadMsg.Text = _text
        lblLoadMsg.Refresh()

    End Sub

    ''' <summary>
    ''' 잘못된 로그인이면 대화상자 출력 후 로그인 취소
    ''' </summary>
    Private Sub LoginError()

        pbLogin.Value = 0
        pnlLoading.Visible = False
        pnlLogin.Enabled = True
        txtUserID.Text = "" : txtUserPwd.Text = ""
        txtUserID.Focus()
        Me.Cursor = Cursors.Default

    End Sub

#End Region

#End Region

#Region "취소/손님 버튼"

    ''' <summary>
    ''' 손님접속: the guest academy (VelsazaGuest) without an account; the program runs in its
    ''' guest mode (no SMS, simulated calls).
    ''' </summary>
    Private Sub btnGuest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuest.Click
        VARS.IS_GUEST_USER = True
        VARS.ACADEMY_CODE = "VelsazaGuest"
        DBCONN.dbconnName = VARS.ACADEMY_CODE
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Application.Exit()

    End Sub

#End Region

End Class
