''' <summary>
''' Declares the form class frmJobUpdateInfoAdd with no members of its own.
''' </summary>
Public Class frmJobUpdateInfoAdd

End Class
