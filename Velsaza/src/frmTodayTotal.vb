' Declares the designer-side half of the daily total form: its constructor, its disposal, the
' list, label and text box controls for income, expense and payment totals, and the per-form data
' fields. Field initializers run before the constructor body, so the SQL connection and the
' command bound to it exist as soon as the form is created. The reader, the counter and the list
' sorter are shared by every method of this form instance.
Partial Public Class frmTodayTotal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing when the form holds no components, and disposing
        ' is False on the finalizer path, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on both paths, so its own window resources are freed even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgListview As System.Windows.Forms.ImageList

    Friend WithEvents lblTotalIncome As System.Windows.Forms.Label
    Friend WithEvents lblTotalExpense As System.Windows.Forms.Label
    Friend WithEvents lblTotalSum As System.Windows.Forms.Label
    Friend WithEvents txtTotalIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalExpense As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalSum As System.Windows.Forms.TextBox
    Friend WithEvents lblEqual As System.Windows.Forms.Label
    Friend WithEvents lblMinus As System.Windows.Forms.Label
    Friend WithEvents lblPlus As System.Windows.Forms.Label
    Friend WithEvents txtTotalExpenseNum As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalIncomeNum As System.Windows.Forms.TextBox
    Friend WithEvents lstTotalMembers As System.Windows.Forms.ListView
    Friend WithEvents btnToday As System.Windows.Forms.Button
    Friend WithEvents lblTotalLine As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents lblPayPrice As System.Windows.Forms.Label
    Friend WithEvents lblPayBook As System.Windows.Forms.Label
    Friend WithEvents lblPayTool As System.Windows.Forms.Label
    Friend WithEvents lblPayExam As System.Windows.Forms.Label
    Friend WithEvents lblPayEtc As System.Windows.Forms.Label
    Friend WithEvents txtPayPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtPayBook As System.Windows.Forms.TextBox
    Friend WithEvents txtPayTool As System.Windows.Forms.TextBox
    Friend WithEvents txtPayExam As System.Windows.Forms.TextBox

    Dim strConn As New System.Data.SqlClient.SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' Every query run through cmdSQL uses the strConn connection built on the line above.
    ''' </summary>
    Dim cmdSQL As System.Data.SqlClient.SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' SqlConnection allows only one open reader by default, so dr must be closed before cmdSQL
    ''' executes again.
    ''' </summary>
    Dim dr As System.Data.SqlClient.SqlDataReader

    Dim Idx As Integer = 0
    ''' <summary>
    ''' The sorter is created with the form, so it keeps its state for the form's whole lifetime.
    ''' </summary>
    Private lvwColumnSorter As New ListViewColumnSorter()
End Class
