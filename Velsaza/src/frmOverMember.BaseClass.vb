Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmOverMember
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
