Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmPayment
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
