Partial Class frmUserAdd2
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents imgFinger As System.Windows.Forms.ImageList
    Friend WithEvents txtFinger As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents chkSubjectAll As System.Windows.Forms.CheckBox
End Class
