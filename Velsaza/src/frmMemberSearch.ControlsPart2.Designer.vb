Partial Class frmMemberSearch
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkEndDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegDate As System.Windows.Forms.CheckBox
    Friend WithEvents mnuNameSearch As System.Windows.Forms.MenuItem
End Class
