Partial Class frmMemberInfo2
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader110 As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtpEndMember As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnEndPre As System.Windows.Forms.Button
    Friend WithEvents btnEndNext As System.Windows.Forms.Button
    Friend WithEvents cboEndReason As System.Windows.Forms.ComboBox
End Class
