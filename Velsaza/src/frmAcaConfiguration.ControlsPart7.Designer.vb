Partial Class frmAcaConfiguration
	Inherits System.Windows.Forms.Form

	Friend WithEvents txtEPPayExamCard As System.Windows.Forms.TextBox
	Friend WithEvents txtEPPay0Card As System.Windows.Forms.TextBox
	Friend WithEvents txtEPPayToolCard As System.Windows.Forms.TextBox
	Friend WithEvents txtEPPayEtcCard As System.Windows.Forms.TextBox
	Friend WithEvents Label93 As System.Windows.Forms.Label
	Friend WithEvents Label94 As System.Windows.Forms.Label
	Friend WithEvents Label95 As System.Windows.Forms.Label
	Friend WithEvents Label96 As System.Windows.Forms.Label
	Friend WithEvents Label97 As System.Windows.Forms.Label
	Friend WithEvents Label98 As System.Windows.Forms.Label
	Friend WithEvents Label99 As System.Windows.Forms.Label
	Friend WithEvents Label100 As System.Windows.Forms.Label
	Friend WithEvents Label101 As System.Windows.Forms.Label
	Friend WithEvents Label102 As System.Windows.Forms.Label
	Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
	Friend WithEvents pnlConfig17 As System.Windows.Forms.Panel
	Friend WithEvents Label103 As System.Windows.Forms.Label
	Friend WithEvents Label104 As System.Windows.Forms.Label
	Friend WithEvents lvSavedMessage As System.Windows.Forms.ListView
	Friend WithEvents Label105 As System.Windows.Forms.Label
	Friend WithEvents btnSavedMessageRemove As System.Windows.Forms.Button
	Friend WithEvents btnSavedMessageModify As System.Windows.Forms.Button
	Friend WithEvents btnSavedMessageAdd As System.Windows.Forms.Button
	Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
	Friend WithEvents btnSavedMessageOrderDown As System.Windows.Forms.Button
	Friend WithEvents btnSavedMessageOrderUp As System.Windows.Forms.Button
	Friend WithEvents Label106 As System.Windows.Forms.Label
	Friend WithEvents chkAutoLogout As System.Windows.Forms.CheckBox
	Friend WithEvents btnCardOrderDown As System.Windows.Forms.Button
	Friend WithEvents btnCardOrderUp As System.Windows.Forms.Button
	Friend WithEvents btnInOutOrderDown As System.Windows.Forms.Button
	Friend WithEvents btnInOutOrderUp As System.Windows.Forms.Button
End Class
