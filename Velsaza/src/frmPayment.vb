' Holds the payment form's state: its controls, one SQL connection with one command and reader
' built on it, and integer price and bonus fields that start at zero. Field initializers run
' before the constructor body, so the connection, command, book-selection form and list sorter all
' exist before InitializeComponent sets up the controls. Dispose releases the components container
' when there is one and then hands off to the base form.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Imports System.Math


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents, so Handles clauses elsewhere in this partial
    ''' class can attach to its events. The field stays Nothing until something assigns it.
    ''' </summary>
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents chkSms As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The DataGrid is laid out by the DataGridTableStyle and the DataGridTextBoxColumn and
    ''' DataGridBoolColumn fields declared after it.
    ''' </summary>
    Friend WithEvents dgridUncollect As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents txtPriceSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceSubject As System.Windows.Forms.Label
    Friend WithEvents txtPriceBook As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceBook As System.Windows.Forms.Label
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridBoolColumn1 As System.Windows.Forms.DataGridBoolColumn
    Friend WithEvents txtPriceEtc As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceEtc As System.Windows.Forms.Label
    Friend WithEvents dtpPaydate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPaydate As System.Windows.Forms.Label
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPriceTool As System.Windows.Forms.Label
    Friend WithEvents txtPriceTool As System.Windows.Forms.TextBox
    Friend WithEvents lblPriceExam As System.Windows.Forms.Label
    Friend WithEvents txtPriceExam As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared as a Label even though its name starts with txt. The user can read the total it
    ''' shows but can't type into it. txtRecentPay, txtSimplePriceTotal and txtSmsPreview are Labels
    ''' in the same way.
    ''' </summary>
    Friend WithEvents txtPriceTotal As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboPrePay As System.Windows.Forms.ComboBox
    Friend WithEvents lblPrePay As System.Windows.Forms.Label
    Friend WithEvents cboPayDiv As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The ColumnHeader fields declared around this ListView supply its columns, and
    ''' lvwColumnSorter can order its rows.
    ''' </summary>
    Friend WithEvents lvUncollect As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboPayDivBook As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayDivTool As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayDivExam As System.Windows.Forms.ComboBox
    Friend WithEvents cboPayDivEtc As System.Windows.Forms.ComboBox
    Friend WithEvents lblUncollect As System.Windows.Forms.Label
    Friend WithEvents txtUncollect As System.Windows.Forms.TextBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRecentPay As System.Windows.Forms.Label
    Friend WithEvents pnlSimple As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnToDetail As System.Windows.Forms.Button
    Friend WithEvents btnToSimple As System.Windows.Forms.Button
    Friend WithEvents txtSimplePriceTotal As System.Windows.Forms.Label
    Friend WithEvents txtSimpleName As System.Windows.Forms.TextBox
    Friend WithEvents txtSimpleCode As System.Windows.Forms.TextBox
    Friend WithEvents btnSimpleOK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboPayCard As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSmsPreview As System.Windows.Forms.Label
    Friend WithEvents grpSmsPreview As System.Windows.Forms.GroupBox
    Friend WithEvents imgDisButton As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dtpCmsPayDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCMS As System.Windows.Forms.Label
    Friend WithEvents btnDiscount As System.Windows.Forms.Button
    Friend WithEvents btnInitDiscount As System.Windows.Forms.Button
    Friend WithEvents chkCashReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents btnUncollectMemo As System.Windows.Forms.Button
    ''' <summary>
    ''' The MenuItems declared after this ContextMenu are its entries.
    ''' </summary>
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Although its name says button, this is a Label, so any click handling comes from Label
    ''' events rather than Button events.
    ''' </summary>
    Friend WithEvents btnHelpPageView As System.Windows.Forms.Label

    ''' <summary>
    ''' The connection is built once for each form instance from DBCONN.ConnectionString. It is
    ''' created but not opened here.
    ''' </summary>
    Private strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' The command comes from strConn, so it is already bound to that connection. This one command
    ''' object is reused rather than a new one being made for each query.
    ''' </summary>
    Private cmdSQL As SqlCommand = strConn.CreateCommand()
    ''' <summary>
    ''' There is a single reader field. SqlClient allows only one open reader on a connection unless
    ''' multiple active result sets are enabled, so a reader must be closed before the command runs
    ''' again.
    ''' </summary>
    Private dr As SqlDataReader

    ''' <summary>
    ''' PrePayment starts False and BookDisplay starts True.
    ''' </summary>
    Dim PrePayment As Boolean = False
    Dim BookDisplay As Boolean = True

    '변수처리
    Dim PaySubject As Integer = 0
    Dim MajorSubject As String = ""

    '지점공통사항
    Dim PriceRstTotal As Integer = 0
    ''' <summary>
    ''' The price fields are Integer, so each sum they hold must stay at or below 2,147,483,647.
    ''' </summary>
    Dim PriceRstSubject As Integer = 0
    Dim PriceRstBook As Integer = 0
    Dim PriceRstTool As Integer = 0
    Dim PriceRstExam As Integer = 0
    Dim PriceRstEtc As Integer = 0
    Dim BonusPoint As Integer = 0
    Dim BonusPointLicense As Integer = 0
    ''' <summary>
    ''' Every frmPayment instance creates its own frmBookSelect as soon as it is built, whether or
    ''' not that form is ever shown.
    ''' </summary>
    Dim frmBook As New frmBookSelect
    ''' <summary>
    ''' MemberCode and MemberJumin are Public and start as empty strings, so code outside the form
    ''' can set them.
    ''' </summary>
    Public MemberCode As String = ""
    Public MemberJumin As String = ""

    ''' <summary>
    ''' isByCms is Public and defaults to False. The other CMS flags are private to the form.
    ''' </summary>
    Public isByCms As Boolean = False
    Dim isCmsValidate As Boolean = False
    Dim isHaveCmsInfo As Boolean = False
    Dim isHaveCmsUncollect As Boolean = False

    Dim CashTaxIdentity As String = ""
    Dim CashTaxSms As Boolean = False

    ''' <summary>
    ''' The account date and time are kept as strings, not as DateTime values.
    ''' </summary>
    Dim AccountDate As String = ""
    Dim AccountTime As String = ""

    Dim lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter
    Dim isDateChange As Boolean = False

    ''' <summary>
    ''' By the time InitializeComponent runs here, the field initializers above have already run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first. Its contents are disposed only when
        ' disposing is True, meaning the call came from Dispose() and not from finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form's Dispose runs on every path, after the components have been released.
        MyBase.Dispose(disposing)
    End Sub
End Class
