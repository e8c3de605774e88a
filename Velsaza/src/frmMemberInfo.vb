' Holds the member information form: its control fields, its database connection and command, and
' the per-form state the member screens share. The connection is built from
' DBCONN.ConnectionString when the form instance is created, and the command is then made from
' that connection, so both live as long as the form. Fixed-size control arrays are set aside for
' an attendance calendar. Public fields let other code set the member and view mode on an
' instance.
Imports System.IO.Ports
Imports System.Windows.Forms.Application
Imports System.Web
Imports Microsoft.Office.Interop

Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' InitializeComponent is the constructor's only step, so the designer setup runs before any
    ''' other code can reach the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The components container is disposed only on an explicit dispose where it exists, while
    ''' MyBase.Dispose runs in every case so the base form's cleanup is never skipped.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles on these fields attach when a control is
    ''' assigned and move to any control assigned later; until assignment each field is Nothing.
    ''' </summary>
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents picMbrStatus As System.Windows.Forms.PictureBox
    Friend WithEvents tabMember As System.Windows.Forms.TabControl
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents lstSubject As System.Windows.Forms.ListView
    Friend WithEvents imgStatus As System.Windows.Forms.ImageList
    Friend WithEvents btnSubjectRegister As System.Windows.Forms.Button
    Friend WithEvents btnSubjectRemove As System.Windows.Forms.Button
    Friend WithEvents btnLicenseRemove As System.Windows.Forms.Button
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents btnSubjectEnd As System.Windows.Forms.Button
    Friend WithEvents btnExpire As System.Windows.Forms.Button
    Friend WithEvents btnExtend As System.Windows.Forms.Button
    Friend WithEvents picMemberPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents btnPayModify As System.Windows.Forms.Button
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents btnSubjectChange As System.Windows.Forms.Button
    Friend WithEvents pnlSplitter As System.Windows.Forms.Panel
    Friend WithEvents cboExpireDiv As System.Windows.Forms.ComboBox
    Friend WithEvents btnCarRegister As System.Windows.Forms.Button
    Friend WithEvents btnCarRemove As System.Windows.Forms.Button
    Friend WithEvents btnCarModify As System.Windows.Forms.Button
    Friend WithEvents btnPayRemove As System.Windows.Forms.Button
    Friend WithEvents lblEnddate As System.Windows.Forms.Label
    Friend WithEvents btnReceipt As System.Windows.Forms.Button
    Friend WithEvents btnExpireCancel As System.Windows.Forms.Button
    Friend WithEvents btnExpireRemove As System.Windows.Forms.Button
    Friend WithEvents btnReceiptYear As System.Windows.Forms.Button
    Friend WithEvents txtUncollect As System.Windows.Forms.TextBox
    Friend WithEvents lblUncollect As System.Windows.Forms.Label
    Friend WithEvents btnLicenseManager As System.Windows.Forms.Button
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents tabInfo As System.Windows.Forms.TabPage
    Friend WithEvents tabSubject As System.Windows.Forms.TabPage
    Friend WithEvents tabPayment As System.Windows.Forms.TabPage
    Friend WithEvents tabAttend As System.Windows.Forms.TabPage
    Friend WithEvents tabLicense As System.Windows.Forms.TabPage
    Friend WithEvents tabCar As System.Windows.Forms.TabPage
    Friend WithEvents tabExpire As System.Windows.Forms.TabPage
    Friend WithEvents tabSms As System.Windows.Forms.TabPage
    Friend WithEvents tabCounsel As System.Windows.Forms.TabPage
    Friend WithEvents btnCounselRemove As System.Windows.Forms.Button
    Friend WithEvents btnCounselAdd As System.Windows.Forms.Button
    Friend WithEvents btnCounselModify As System.Windows.Forms.Button
    Friend WithEvents btnCounselPrint As System.Windows.Forms.Button
    Friend WithEvents btnAttendNext As System.Windows.Forms.Button
    Friend WithEvents btnAttendPrev As System.Windows.Forms.Button
    Friend WithEvents dtpAttendDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSmsNext As System.Windows.Forms.Button
    Friend WithEvents btnSmsPrev As System.Windows.Forms.Button
    Friend WithEvents tabMemberList As System.Windows.Forms.TabPage
    Friend WithEvents tabAttendList As System.Windows.Forms.TabPage
    Friend WithEvents tabSearch As System.Windows.Forms.TabPage
    Friend WithEvents cboSearchDiv As System.Windows.Forms.ComboBox
    Friend WithEvents grpKeyword As System.Windows.Forms.GroupBox

#End Region

#Region "회원 페이지의 기본 매개변수 및 개체 선언"

    ' 데이터베이스 접속 및 명령 실행을 위한 변수
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' VB runs field initializers in declaration order, so strConn already exists here and the
    ''' command is bound to it; nothing here opens the connection.
    ''' </summary>
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand()

    ' 출석 화면에서 달력을 출력하기 위한 UI 배열
    Dim pnlDayContent() As Panel = New Panel(50) {}      ' Array of Content Panel
    ''' <summary>
    ''' Same 51-slot size as the panel array, so one index can address matching day labels and
    ''' panels.
    ''' </summary>
    Dim lblDay() As Label = New Label(50) {}           ' Array of Day Label
    ''' <summary>
    ''' Despite its name this holds Labels, not PictureBoxes, also with 51 slots.
    ''' </summary>
    Dim picAttend() As Label = New Label(50) {}
    Dim CurrentIndex As Integer = 0

    ''' <summary>
    ''' Public, so code outside the form can set it on the instance; it starts empty.
    ''' </summary>
    Public MemberCode As String = ""
    Public bDetailView As Boolean = False
    ''' <summary>
    ''' Starts at 0 until the form stores the member's payment status.
    ''' </summary>
    Dim MemberStatus As Integer = 0                     ' 현재 수강생의 결제 상태 저장    

    ' 회원 주소의 지도 상세 보기를 위한 매개 변수
    Dim MapAddr1 As String = ""                         ' 지도를 출력할 주소1
    Dim MapAddr2 As String = ""                         ' 지도를 출력할 주소2
    ''' <summary>
    ''' Starts at 1, the allowed number of subjects before a message is shown.
    ''' </summary>
    Dim MaxSubjectCount As Integer = 1                  ' 허용된 종목 수(초과 시 메시지 출력)
    Dim SubjectString As String = ""                    ' 현재 수강생의 수강 종목
    ''' <summary>
    ''' Starts False, so code can tell whether the form has finished initializing.
    ''' </summary>
    Dim isLoaded As Boolean = False                     ' 현재 화면이 초기화 되어 있는지의 여부
#End Region


    ' 상세 로그 저장을 위한 변수
    Dim strLogTableName As String = String.Empty

    ''' <summary>
    ''' One sorter instance per form, created with the form.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter()

    
End Class
