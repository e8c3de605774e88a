Partial Class frmMemberRegister
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cboReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSimplePhoto As System.Windows.Forms.Button
    Friend WithEvents btnPhoto As System.Windows.Forms.Button
    Friend WithEvents btnLevelUp As System.Windows.Forms.Button
    Friend WithEvents txtNickname As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents pnlDetailForm As System.Windows.Forms.Panel
    Friend WithEvents txtEtc1 As System.Windows.Forms.TextBox
    Friend WithEvents lblEtcTitle1 As System.Windows.Forms.Label
    Friend WithEvents lblEtcTitle3 As System.Windows.Forms.Label
    Friend WithEvents lblEtcTitle2 As System.Windows.Forms.Label
    Friend WithEvents txtEtc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEtc3 As System.Windows.Forms.TextBox
    Friend WithEvents grpEtcInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboGraduate As System.Windows.Forms.ComboBox
    Friend WithEvents cboBirthYear As System.Windows.Forms.ComboBox
    Friend WithEvents txtBirthMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtSimpleBirthMonth As System.Windows.Forms.TextBox
    Friend WithEvents cboSimpleBirthYear As System.Windows.Forms.ComboBox
    Friend WithEvents txtBirthDay As System.Windows.Forms.TextBox
    Friend WithEvents txtSimpleBirthDay As System.Windows.Forms.TextBox
    Friend WithEvents cboMobile2Div As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblMemo As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents btnHelpPageView As System.Windows.Forms.Label
End Class
