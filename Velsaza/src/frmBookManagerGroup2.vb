''' <summary>
''' Declares an empty class with no members.
''' </summary>
Public Class frmBookManagerGroup2

End Class
