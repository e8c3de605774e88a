Partial Class frmPrintDetailConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblPreview4 As System.Windows.Forms.Label
    Friend WithEvents lblPreview5 As System.Windows.Forms.Label
    Friend WithEvents chkComCurrGraph As System.Windows.Forms.CheckBox
    Friend WithEvents btnReportPreview As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkExtAttend As System.Windows.Forms.CheckBox
    Friend WithEvents rdoExtNotice1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoExtNotice2 As System.Windows.Forms.RadioButton
    Friend WithEvents chkExtPayDiv As System.Windows.Forms.CheckBox
    Friend WithEvents btnReceiptPreview As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rdoExtMemberCode1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoExtMemberCode2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rdoExtMobile1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoExtMobile2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBillMent As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtNoticeMent As System.Windows.Forms.TextBox
    Friend WithEvents chkComStrengthGraph As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents rdoBillLayout1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBillLayout3 As System.Windows.Forms.RadioButton
    Friend WithEvents chkComUserMemo As System.Windows.Forms.CheckBox
    Friend WithEvents chkComAttendTime As System.Windows.Forms.CheckBox
    Friend WithEvents chkBillAttendTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkComMemberLevel As System.Windows.Forms.CheckBox
    Friend WithEvents chkComOpinion As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPrintDocTitle As System.Windows.Forms.TextBox
End Class
