' Declares the configuration form: a Windows Forms dialog whose designer-generated members are
' group boxes, tab pages, check boxes, radio buttons, a combo box, image and picture controls, and
' text boxes paired with find and play buttons, plus one file-open dialog. The constructor builds
' these controls through InitializeComponent, and Dispose releases the designer's component
' container. Below the designer region, form-level fields hold a SQL connection, a command bound
' to that connection, a reader, a DataTable and a few state flags plus a path string for code
' elsewhere in the class to share.
Option Explicit On

Imports System.Data.SqlClient
Imports System.IO.Ports

#Const CheckUseFingerScan = 1

Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' Field initializers such as the SQL connection and command below run before this body, so
    ''' they exist by the time InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the explicit
        ' Dispose path; when the finalizer calls with False, other managed objects may already be
        ' finalized and must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs on both paths, so the window handle and base resources are
        ' freed even when the component container was Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods in other parts of this partial class attach to these
    ''' controls with Handles clauses, and Friend exposes them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboCardPort As System.Windows.Forms.ComboBox
    Friend WithEvents pnlEffect As System.Windows.Forms.Panel
    ''' <summary>
    ''' A single OpenFileDialog is declared, so every Find button that browses for a file would have
    ''' to reuse this one instance.
    ''' </summary>
    Friend WithEvents WaveOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkAutoStart As System.Windows.Forms.CheckBox
    Friend WithEvents chkCID As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCIDIP As System.Windows.Forms.TextBox
    Friend WithEvents chkAcaSkin As System.Windows.Forms.CheckBox
    Friend WithEvents btnAcaSkinFind As System.Windows.Forms.Button
    Friend WithEvents txtAcaFile As System.Windows.Forms.TextBox
    Friend WithEvents chkUncollectSMS As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsEffectUncollect As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewCardNumber As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkViewClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkViewPoint As System.Windows.Forms.CheckBox
    Friend WithEvents lblCIDHelp2 As System.Windows.Forms.Label
    Friend WithEvents btnPortConfirm As System.Windows.Forms.Button
    Friend WithEvents chkAlertWindowStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheckConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheckAutoEnter As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents imgSmsType As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents rdoAModeBasic As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAModeMini As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents btnUnRegCardPlay As System.Windows.Forms.Button
    Friend WithEvents btnUnRegCardFind As System.Windows.Forms.Button
    Friend WithEvents txtUnRegCardFile As System.Windows.Forms.TextBox
    Friend WithEvents btnEarlyPlay As System.Windows.Forms.Button
    Friend WithEvents btnEarlyFind As System.Windows.Forms.Button
    Friend WithEvents btnDelayPlay As System.Windows.Forms.Button
    Friend WithEvents btnDelayFind As System.Windows.Forms.Button
    Friend WithEvents txtEarlyFile As System.Windows.Forms.TextBox
    Friend WithEvents txtDelayFile As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents btnDupliCheckPlay As System.Windows.Forms.Button
    Friend WithEvents btnDupliCheckFind As System.Windows.Forms.Button
    Friend WithEvents txtDupliCheckFile As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents btnReCheckPlay As System.Windows.Forms.Button
    Friend WithEvents btnReCheckFind As System.Windows.Forms.Button
    Friend WithEvents txtReCheckFile As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPointEarly As System.Windows.Forms.TextBox

#End Region
    ''' <summary>
    ''' The connection object is built from the shared connection string when the form is
    ''' constructed, but it is not opened here, so any later command needs it opened first.
    ''' </summary>
    Dim strConn As New System.Data.SqlClient.SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' Initializers run in declaration order, so this line must stay below strConn; moved above it,
    ''' CreateCommand would be called on Nothing and construction would throw.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' The reader stays Nothing until a command is executed, and only one open reader is allowed
    ''' per connection at a time.
    ''' </summary>
    Dim dr As SqlDataReader
    Dim dtSkins As New DataTable
    ''' <summary>
    ''' Both flags start False at construction, and nothing in the code shown here changes them.
    ''' </summary>
    Dim soundOn As Boolean = False
    Dim bLoad As Boolean = False
    Dim sSoundPath As String

End Class
