' Declares the fields and designer control fields of a member search form and holds its
' constructor and Dispose override. A SqlConnection built from DBCONN.ConnectionString is created
' with each form instance, and a command is bound to it at the same point. Further fields hold a
' reader slot, three strings, three flags, a seed number and a ListViewColumnSorter. The controls
' include combo boxes, date pickers, a tab page, a ListView with column headers, a context menu
' and several NControlButtons. The constructor calls InitializeComponent, and Dispose releases the
' components container before the base form's cleanup.
Imports System.Data.SqlClient

Partial Public Class frmMemberSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection object is created while the instance's fields are initialized, before the
    ''' rest of the constructor runs; creating it does not open it.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Starts as Nothing.
    ''' </summary>
    Dim dr As SqlDataReader
    ''' <summary>
    ''' These three strings start empty rather than Nothing, so string comparisons and concatenation
    ''' on them work before anything assigns them.
    ''' </summary>
    Dim MemberCode As String = ""
    Dim MemberName As String = ""
    Dim MemberEmail As String = ""
    ''' <summary>
    ''' The three flags below all start False on each new form instance.
    ''' </summary>
    Dim isLoaded As Boolean = False
    Dim BeginUpdate As Boolean = False
    Dim isPrintFromOne As Boolean = False
    ''' <summary>
    ''' A new sorter is created for every form instance.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter()

    ''' <summary>
    ''' May still be Nothing when Dispose runs, which is why Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent runs after the field initializers, so the connection, command and sorter
    ''' already exist when the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the managed components container is disposed first. MyBase.Dispose
    ''' is then called on both the True and the False path.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed objects are released only on the True path; the False path calls only the base
        ' cleanup.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel4 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents lvMember As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMemberDiv As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents lblTeacher As System.Windows.Forms.Label
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents lblRegdate As System.Windows.Forms.Label
    Friend WithEvents lblEnddate As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MyContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmDetail As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubjectList As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEnddateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpRegdateFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbExt As System.Windows.Forms.TabControl
    Friend WithEvents tbNomal As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpRegdateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnddateTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSubjectGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboSimpleStudent As System.Windows.Forms.ComboBox
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents cboSimpleGrade As System.Windows.Forms.ComboBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ucMemberRemove As ValreTra.NControlButtons
    Friend WithEvents ucMemberEnd As ValreTra.NControlButtons
    Friend WithEvents ucMemberModify As ValreTra.NControlButtons
    Friend WithEvents ucMemberAdd As ValreTra.NControlButtons
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucPaymentAdd As ValreTra.NControlButtons
    Friend WithEvents ucSubjectAdd As ValreTra.NControlButtons
    Friend WithEvents ucEmailSend As ValreTra.NControlButtons
    Friend WithEvents ucSMS As ValreTra.NControlButtons
    Friend WithEvents ucPhoneCall As ValreTra.NControlButtons
    Friend WithEvents ucDirectMail As ValreTra.NControlButtons
    Friend WithEvents ucExcelOutput As ValreTra.NControlButtons
#End Region

    ''' <summary>
    ''' Declared after the designer region but still initialized to 0 alongside the other fields.
    ''' </summary>
    Dim intSeedNumber As Integer = 0
End Class
