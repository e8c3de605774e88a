' Declares the fields of a multi-step registration form: its designer controls, its database
' objects and the per-instance state that the rest of the partial class works with. The controls
' fall into step containers (a step panel, four info group boxes with two nested under the
' fourth), moved through with previous, next and cancel buttons, and FormStepNum starts at step 1.
' One SqlConnection is built from DBCONN.ConnectionString when the form is constructed, and cmdSQL
' is created from it, so every query sent through cmdSQL shares that connection. Flags, reseller
' fields and pricing values start at False, empty or zero for each new form.
Imports System.Math
Imports System.Security.Cryptography.SHA256
Imports System.Data.Sql
Imports System.Data.SqlClient

Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the designer container is released here, and the check skips it on the finalizer
        ' path (disposing False) and when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are still released when
        ' the container is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach through Handles clauses, and each
    ''' field stays Nothing until InitializeComponent, called from New, assigns it.
    ''' </summary>
    Friend WithEvents pnlStep As System.Windows.Forms.Panel
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblAgreement As System.Windows.Forms.Label
    Friend WithEvents txtAgreement As System.Windows.Forms.TextBox
    Friend WithEvents chkAgreement As System.Windows.Forms.CheckBox
    Friend WithEvents lblMent1 As System.Windows.Forms.Label
    Friend WithEvents lblMent2 As System.Windows.Forms.Label
    Friend WithEvents lblMent3 As System.Windows.Forms.Label
    Friend WithEvents grpInfo1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTel3 As System.Windows.Forms.TextBox
    Friend WithEvents cboTel1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnDuplicate As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblJumin As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtJumin As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtRePwd As System.Windows.Forms.TextBox
    Friend WithEvents grpInfo2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchZip As System.Windows.Forms.Button
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblacademy_name As System.Windows.Forms.Label
    Friend WithEvents lblBusiness As System.Windows.Forms.Label
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtBusiness1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBusiness2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBusiness3 As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFax3 As System.Windows.Forms.TextBox
    Friend WithEvents cboFax1 As System.Windows.Forms.ComboBox
    Friend WithEvents grpInfo3 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblWorking As System.Windows.Forms.Label
    Friend WithEvents lblChargeSms As System.Windows.Forms.Label
    Friend WithEvents lblPayDiv As System.Windows.Forms.Label
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents lblAcount As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpInfo4 As System.Windows.Forms.GroupBox
    Friend WithEvents grpInfo4_1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpInfo4_2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAcaDiv As System.Windows.Forms.Label
    Friend WithEvents cboAcaDiv As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents btnMobileAuth As System.Windows.Forms.Button
    Friend WithEvents btnRealName As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAutoNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtAutoName As System.Windows.Forms.TextBox

    ''' <summary>
    ''' This initializer runs inside New before InitializeComponent, so DBCONN.ConnectionString must
    ''' already be usable when the form is created; creating the connection does not open it.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' Because the command comes from strConn, any text and parameters set on cmdSQL are carried
    ''' over between uses unless they are reset.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' A SqlConnection without multiple active result sets allows one open reader at a time, so dr
    ''' must be closed before cmdSQL runs again on strConn.
    ''' </summary>
    Dim dr As SqlDataReader

    Dim FormStepNum As Integer = 1
    Dim IsValidID As Boolean = False
    Dim IsValidName As Boolean = False
    Dim IsAuthCoupon As Boolean = False
    Dim UserInputCode As String = ""
    Dim ResellerAcaName As String = ""
    Dim ResellerAdminCode As String = ""
    Dim ResellerMobile As String = ""

    Dim NgramBank As String = ""
    Dim AcaSkin As String = ""

    Dim PriceTotal As Integer = 0
    Dim BasePrice As Integer = 0
    Dim BaseSMSPrice As Integer = 0
    Dim BaseSMSAmount As Integer = 0
    Dim BaseSMSRate As Single = 0
    Dim MemberLimit As Integer = 0
    ''' <summary>
    ''' Int16 limits PayDate to the range -32768 to 32767.
    ''' </summary>
    Dim PayDate As Int16 = 0

    ''' <summary>
    ''' A VB array bound of 5 gives six slots, indexed 0 through 5.
    ''' </summary>
    Dim GoodsOrder(5) As GoodsSell
    Dim TotalOptionPrice As Integer = 0
    Dim FormLoadComplete As Boolean = False

    ''' <summary>
    ''' The field initializers above run before InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
