Public Class frmHomepageManager

    ''' <summary>
    ''' InitializeComponent must run here, or every designer control field stays Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
