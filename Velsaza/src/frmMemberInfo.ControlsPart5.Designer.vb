Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient

Imports Microsoft.VisualBasic.FileIO

Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets procedures in this class attach to these controls with Handles clauses.
    ''' Assigning a new control to one of these fields moves those handlers to the new control.
    ''' Renaming a field or dropping WithEvents breaks every Handles clause that names it when the
    ''' code is compiled.
    ''' </summary>
    Friend WithEvents txtKeyword As System.Windows.Forms.TextBox
    Friend WithEvents btnKeywordSearch As System.Windows.Forms.Button
    Friend WithEvents tabFamily As System.Windows.Forms.TabPage
    Friend WithEvents btnFamilyRemove As System.Windows.Forms.Button
    Friend WithEvents btnFamilyModify As System.Windows.Forms.Button
    Friend WithEvents btnFamilyAdd As System.Windows.Forms.Button
    Friend WithEvents tabList As TabControl
    Friend WithEvents lvMember As ListView
    Friend WithEvents imgEmoticon As ImageList
    Friend WithEvents lvSearch As ListView
    ''' <summary>
    ''' Which subitem a ColumnHeader shows, and which one a column sort reads, depends on its
    ''' position in its ListView's Columns collection. The number in its name has no effect.
    ''' </summary>
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents lvAttendList As ListView
    ''' <summary>
    ''' These are column styles for the DataGrid control, used through a DataGridTableStyle. No
    ''' ListView uses them.
    ''' </summary>
    Friend WithEvents DataGridTextBoxColumn9 As DataGridTextBoxColumn
    Friend WithEvents DataGridBoolColumn1 As DataGridBoolColumn
    Friend WithEvents DataGridTextBoxColumn7 As DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn41 As DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn42 As DataGridTextBoxColumn
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents lvSubject As ListView
    Friend WithEvents ColumnHeader9 As ColumnHeader
    Friend WithEvents ColumnHeader10 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents ColumnHeader12 As ColumnHeader
    Friend WithEvents ColumnHeader13 As ColumnHeader
    Friend WithEvents ColumnHeader15 As ColumnHeader
    Friend WithEvents ColumnHeader16 As ColumnHeader
    Friend WithEvents ColumnHeader17 As ColumnHeader
    Friend WithEvents ColumnHeader18 As ColumnHeader
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents lvPayment As ListView
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents lvAttend As ListView
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents pnlContent As Panel
    Friend WithEvents lvCounsel As ListView
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents lvFamily As ListView
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader43 As ColumnHeader
End Class
