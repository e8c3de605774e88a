Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Math
Imports System.Web

Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

End Class
