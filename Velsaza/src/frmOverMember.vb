' Holds the state of a Windows Forms member-detail window: its designer-created controls, a SQL
' Server connection with a command, reader, adapter and table, and arrays of day panels, labels
' and attendance labels. The constructor runs InitializeComponent before anything else, and
' Dispose releases the component container and then hands off to the base form. The connection and
' command are built as field initializers, so they exist as soon as the form object does.
Imports System.Data.SqlClient
Imports System.IO.Directory

Partial Public Class frmOverMember
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents btnSmsNext As System.Windows.Forms.Button
    Friend WithEvents btnSmsPrev As System.Windows.Forms.Button
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents imgSmsIcon As System.Windows.Forms.ImageList
    Friend WithEvents btnReceiptYear As System.Windows.Forms.Button
    Friend WithEvents btnReceipt As System.Windows.Forms.Button
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents btnLevelUp As System.Windows.Forms.Button
    Friend WithEvents btnBookSendBack As System.Windows.Forms.Button
    Friend WithEvents btnBookReturn As System.Windows.Forms.Button
    Friend WithEvents btnBookRemove As System.Windows.Forms.Button
    Friend WithEvents btnBookModify As System.Windows.Forms.Button
    Friend WithEvents lvBook As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader79 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader89 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader88 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgBookIcon As System.Windows.Forms.ImageList
    Friend WithEvents tabSMS As System.Windows.Forms.TabPage
    Friend WithEvents tabBook As System.Windows.Forms.TabPage
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuIs01Code As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs02Name As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs09Nickname As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIsTel As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs06Tel As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs07Mobile1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs08Mobile2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs10Level As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs04RegDate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs03Dvi As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIs05EndDate As System.Windows.Forms.MenuItem
    Friend WithEvents ch01Code As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch02Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch03Div As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch05EndDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch07MobileC As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch08MobileP As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch10Grade As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch09NickName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch04RegDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch06Tel As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkLastSubjectTF As System.Windows.Forms.CheckBox
    Friend WithEvents ch11EndReason As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSubjectExcel As System.Windows.Forms.Button

    ''' <summary>
    ''' The connection string is read once, when the form is constructed; a later change to DBCONN's
    ''' value does not reach an already-created form.
    ''' </summary>
    Private strConn As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString())
    ''' <summary>
    ''' This initializer depends on declaration order: strConn is declared above, so it is already
    ''' assigned when CreateCommand runs. Moving this line above strConn would call CreateCommand on
    ''' Nothing and throw during construction.
    ''' </summary>
    Private cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' The reader is a form-level field rather than a local variable, so it is shared by whichever
    ''' code uses cmdSQL on this form.
    ''' </summary>
    Private dr As SqlClient.SqlDataReader
    Private da As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' One DataTable instance lives for the whole form; it is created empty here and is not
    ''' recreated per query.
    ''' </summary>
    Private dtDataTable As New DataTable

    Private isListUpdating As Boolean = False
    Public MemberCode As String = ""
    Private MapAddr1 As String = ""
    Private MapAddr2 As String = ""

    '출석부 관련 변수
    Private pnlDayContent(50) As Panel
    ''' <summary>
    ''' These arrays, together with pnlDayContent above, are declared with an upper bound of 50, so
    ''' each has 51 slots (indices 0 through 50). Every slot starts as Nothing, because declaring
    ''' the arrays creates no controls.
    ''' </summary>
    Private lblDay(50) As Label
    Private picAttend(50) As Label
    Private strLogTableName As String = String.Empty

    ''' <summary>
    ''' A single sorter instance is created per form, so it keeps its sort state between uses.
    ''' </summary>
    Private lvwColumnSorter As New ListViewColumnSorter()
    ''' <summary>
    ''' Both memo flags start False, so no memo counts as changed when the form opens.
    ''' </summary>
    Private isMemoChangedA As Boolean = False
    Private isMemoChangedB As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is only reached when disposing is True and
        ' the container exists, and never on Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub
End Class
