''' <summary>
''' 주소의 지도 보기. 주소는 strAddress1/strAddress2로 받고, 지도는 ValreTra의 지도 창이 보여 준다.
''' </summary>
Public Class frmViewMap
    Inherits System.Windows.Forms.Form

    Public strAddress1 As String = ""
    Public strAddress2 As String = ""

    Public Shadows Function ShowDialog() As DialogResult
        Using frm As New ValreTra.frmViewMap(strAddress1, strAddress2)
            Return frm.ShowDialog()
        End Using
    End Function
End Class
