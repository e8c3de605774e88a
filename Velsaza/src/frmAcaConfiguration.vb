' Declares the controls and state fields of a configuration form, split across region blocks. The
' controls include a single-column list, an image list, several command buttons, two panels, three
' group boxes of contact, payment and address inputs, and a four-column list. The state fields
' hold a shared database connection, command and reader, along with selection indexes, counters
' and a date that the form's code fills in. No procedures appear here, so every field keeps its
' language default until other code assigns it.
Imports System.Data.SqlClient

Partial Public Class frmAcaConfiguration

#Region "선언부"

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-managed container field. It starts as Nothing until form setup assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The config list has only one column header declared. Any extra text a row carries would go
    ''' in subitems with no visible column.
    ''' </summary>
    Friend WithEvents lvConfig As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The command buttons are declared WithEvents, so Handles clauses can bind their Click events.
    ''' </summary>
    Friend WithEvents btnAutoBanking As System.Windows.Forms.Button
    Friend WithEvents btnServiceOver As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnChangePwd As System.Windows.Forms.Button
    Friend WithEvents imgConfigType As System.Windows.Forms.ImageList
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents chkAdminSmsReport As System.Windows.Forms.CheckBox
    Friend WithEvents btnMobileAuth As System.Windows.Forms.Button
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkAdminReport As System.Windows.Forms.CheckBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents lblAdminEmail As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtPayMobile3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPayMobile2 As System.Windows.Forms.TextBox
    Friend WithEvents cboPayMobile1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPayEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtPayName As System.Windows.Forms.TextBox
    Friend WithEvents lblBusiness As System.Windows.Forms.Label
    ''' <summary>
    ''' The address, telephone, fax and homepage inputs sit in this group. Each phone and fax number
    ''' is split into a combo box plus two text boxes, which any code reading a full number must
    ''' join.
    ''' </summary>
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtPDName As System.Windows.Forms.TextBox
    Friend WithEvents txtHomepage As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFax3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFax2 As System.Windows.Forms.TextBox
    Friend WithEvents cboFax1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTelOffice As System.Windows.Forms.Label
    Friend WithEvents txtTel3 As System.Windows.Forms.TextBox
    Friend WithEvents lblTelHome As System.Windows.Forms.Label
    Friend WithEvents cboTel1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress2 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchZip As System.Windows.Forms.Button
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtacademy_name As System.Windows.Forms.TextBox
    Friend WithEvents lblacademy_name As System.Windows.Forms.Label
    Friend WithEvents pnlConfig1 As System.Windows.Forms.Panel
    Friend WithEvents pnlConfig2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' The teacher list declares four column headers, ColumnHeader5 to ColumnHeader8. Any code
    ''' filling its rows needs matching subitem counts for all four to show.
    ''' </summary>
    Friend WithEvents lvTeacher As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnModify As System.Windows.Forms.Button
#End Region

#Region "변수"

    ''' <summary>
    ''' The connection, command and reader are shared by the whole form. While dr is open, its
    ''' connection stays busy, so another command on strConn cannot run until dr is closed.
    ''' </summary>
    Dim strConn As SqlConnection
    Dim cmdSQL As SqlCommand
    Dim dr As SqlDataReader

    ''' <summary>
    ''' These Int32 fields start at 0 until assigned. The code must treat 0 as a real value, not as
    ''' "none".
    ''' </summary>
    Dim CurrentMenuIndex As Int32

    Dim MemberLimit As Int32
    ''' <summary>
    ''' DisplayIndex is the only Public field here, so code outside the form can read or set it.
    ''' </summary>
    Public DisplayIndex As Int32

    Dim CreditIdx As Int32
    Dim InOutIdx As Int32

    Dim SelectedIdx As Int32

    ''' <summary>
    ''' Until assigned, RegDate holds DateTime.MinValue.
    ''' </summary>
    Dim RegDate As DateTime

    ''' <summary>
    ''' The sorter stays Nothing until created.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

#End Region


End Class
