Imports System.Data.SqlClient
''' <summary>
''' Base dialog. Esc or Cancel closes it with DialogResult.Cancel; OK and Enter only raise Click, so
''' a derived form must set DialogResult or close itself.
''' </summary>
Public Class frm0ShowDialog
    '//작업상태짐계
    Enum WorkingLogDiv As Integer
        Non = 0 '안씀
        Show = 1 '조회
        Run = 2 '실행
        Insert = 3 '입력
        Update = 4 '수정
        Delete = 5 '삭제
        Print = 6 '출력
        Window = 7 '창
    End Enum
    '//공통 변수 및 함수
    Friend strConn As SqlConnection
    Friend da As New SqlDataAdapter
    Dim dsFormSize As New DataSet("FormConfig")   '//폼이 닫힐때 크기를 기억하기 위한 DataSet
    Dim XmlFileName As String = Application.StartupPath & "\XML\FormSize.xml" '//폼 사이즈 파일명
    Friend dtDataTable As New DataTable '//쿼리 데이터 
    Friend blnFormLoadComplete As Boolean = False '//폼이 로드 완료됐는지 확인
    Friend intIdx As Integer
    Friend blnInsert As Boolean = True
    '//작업로그
    Public Function fnAddWorking(ByVal strFormName As String, ByVal WorkDiv As WorkingLogDiv, ByVal Work As String) As Boolean
        ' Memo-less overload; passes an empty memo.
        Return fnAddWorking(strFormName, WorkDiv, Work, "")
    End Function
    Public Function fnAddWorking(ByVal strFormName As String, ByVal WorkDiv As WorkingLogDiv, ByVal Work As String, ByVal WorkMemo As String) As Boolean
    End Function
End Class
