Partial Class frmTodayTotal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboPayMethod As System.Windows.Forms.ComboBox
    Friend WithEvents chkValidCreditRate As System.Windows.Forms.CheckBox
    Friend WithEvents txtCheckCount As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckSum As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOnlineCount As System.Windows.Forms.TextBox
    Friend WithEvents txtOnlineSum As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboCashReceipt As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnPrintSetted As ValreTra.NControlButtons
    Friend WithEvents txtEtcCount As System.Windows.Forms.TextBox
    Friend WithEvents txtEtcSum As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
