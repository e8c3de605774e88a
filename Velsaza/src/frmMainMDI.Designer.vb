Partial Class frmMainMDI
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에 필요합니다. "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Public IsScheduleNew As Boolean = False
    Public IsScheduleShow As Boolean = False
    Public IsHomeSkoolNew As Boolean = False
    Public IsHomeSkoolNewBoard As Integer = 0
    Public IsHomeSkoolNewMessage As Integer = 0
    Public IsCounselNew As Boolean = False
    Public IsCounselNewMember As Integer = 0
    Public SHUTDOWN_VELSAZA As Boolean = False
    Public SHUTDOWN_SYSTEM As Boolean = False
    Public SHUTDOWN_HOUR As Integer = 0
    Public SHUTDOWN_MINUTE As Integer = 0
    Public SmsSplit As Boolean = False
    Public IsFolderToday As Boolean = True
    Public IsFolderNotice As Boolean = True
    Public IsFolderMember As Boolean = True
    Public IsFolderNews As Boolean = True
    Public IsFolderMemo As Boolean = True
    Public HeightToday As Integer = 0
    Public HeightNotice As Integer = 0
    Public HeightMember As Integer = 0
    Public HeightNews As Integer = 0
    Public HeightMemo As Integer = 0
    Public NowFolding As Boolean = False
    Public MemoIdx As Integer = 0
    Public MemoChanged As Boolean = False
    Public MemoChangeSecond As Integer = 0

    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem32 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSubjectConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAutoSmsConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSearch As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLogout As System.Windows.Forms.MenuItem
    Friend WithEvents imgIcon As System.Windows.Forms.ImageList
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents imgIconOver As System.Windows.Forms.ImageList
    Friend WithEvents imgIconNo As System.Windows.Forms.ImageList
    Friend WithEvents mnuConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUserConfig As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsStatus As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArrangeA As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArrangeB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArrangeC As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArrangeD As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInfo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFaq As System.Windows.Forms.MenuItem
    Friend WithEvents mnuService As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVelsazaHP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaUncollect As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents mnuStaDaily As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmsRecharge As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmsList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBox7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaPoint As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaUsage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCarSearch As System.Windows.Forms.MenuItem
End Class
