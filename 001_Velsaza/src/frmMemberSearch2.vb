''' <summary>
''' Merges with the designer partial, which supplies the Form base and all controls.
''' </summary>
Public Class frmMemberSearch2

End Class
