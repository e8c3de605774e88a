Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math



Partial Public Class frmConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

#End Region

End Class
