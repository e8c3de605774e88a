Partial Class frmMainMDI
    Inherits System.Windows.Forms.Form

End Class
