' Declares the controls of a Windows Forms dialog: check boxes and two radio buttons in group
' boxes, labels, and an OK button. It also holds a database connection, a command and a reader
' that the form's other code shares. The constructor builds the layout, and Dispose releases
' designer-held components before the base form cleans up.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Drawing.Font
Imports System.Drawing.Color

Imports Microsoft.Office
Imports Microsoft.Office.Interop.Excel

Partial Public Class frmPrintDetailConfig
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoComMother2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoComMother1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkComRank As System.Windows.Forms.CheckBox
    Friend WithEvents chkComTeacher As System.Windows.Forms.CheckBox
    Friend WithEvents chkComGraph As System.Windows.Forms.CheckBox
    Friend WithEvents chkComLevel As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkComMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkComEduCard As System.Windows.Forms.CheckBox
    Friend WithEvents chkComFamily As System.Windows.Forms.CheckBox
    Friend WithEvents chkComSubject As System.Windows.Forms.CheckBox
    Friend WithEvents chkComAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkComDiv As System.Windows.Forms.CheckBox
    Friend WithEvents chkComFriend As System.Windows.Forms.CheckBox
    Friend WithEvents chkComCar As System.Windows.Forms.CheckBox
    Friend WithEvents chkComLicense As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label

    ''' <summary>
    ''' Field initializers run before the constructor body, so this connection exists before
    ''' InitializeComponent, but nothing here opens it.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' The command is bound to strConn, so every query run through cmdSQL uses that single
    ''' connection.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Stays Nothing until a query executes a reader on cmdSQL.
    ''' </summary>
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Starts False for each new form instance.
    ''' </summary>
    Dim IsFormLoad As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates and lays out the WithEvents controls declared above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed components are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
