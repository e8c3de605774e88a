Imports Suprema

Partial Public Class frmFingerReg

    ''' <summary>Shows the scanner's last captured image: the first reading in picFinger1, the check in picFinger2.</summary>
    Private Sub DrawCapturedImage(ByVal Scanner As UFScanner, ByVal bFirst As Boolean)
        Dim bmp As Bitmap = Nothing
        Dim resolution As Integer = 0
        If Scanner.GetCaptureImageBuffer(bmp, resolution) = UFS_STATUS.UFS_OK Then
            If bFirst Then
                picFinger1.Image = bmp
            Else
                picFinger2.Image = bmp
            End If
        End If
    End Sub
End Class
