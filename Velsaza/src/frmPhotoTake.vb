''' <summary>
''' 수강생 사진 등록. 이 설치에는 카메라가 없으므로 사진은 그림 파일에서 불러온다.
''' OK: Member_Photo에 저장함, Abort(btnRemove): 삭제 요청(호출한 화면이 지운다).
''' </summary>
Public Class frmPhotoTake
    Public MemberCode As String = ""
    ''' <summary>
    ''' Stays Nothing until a picture file has loaded successfully; btnOK uses that to decide
    ''' whether to write anything.
    ''' </summary>
    Dim PhotoBytes() As Byte = Nothing

    Private Sub frmPhotoTake_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picPhoto.Image = MEMBERSTATUS.ReturnMemberPhoto(MemberCode)
    End Sub

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "그림 파일|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If dlg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            Using img As Image = Image.FromFile(dlg.FileName)
                ' Scales to 120 pixels wide, keeping the aspect ratio: a 600×800 image becomes
                ' 120×160, since 120*800/600 = 160. Math.Max keeps the divisor at least 1.
                Dim bmp As New Bitmap(img, New Size(120, CInt(120 * img.Height / Math.Max(img.Width, 1))))
                Using ms As New IO.MemoryStream
                    ' The image is re-encoded as JPEG whatever the source file's format.
                    bmp.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
                    PhotoBytes = ms.ToArray
                End Using
                ' The bitmap is not disposed because the picture box keeps showing it; only the
                ' source image is released by Using.
                picPhoto.Image = bmp
            End Using
        Catch ex As Exception
            MsgBox("그림 파일을 읽을 수 없습니다.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With no file loaded, OK behaves as Cancel and the database is not touched.
        If PhotoBytes Is Nothing Then Me.DialogResult = Windows.Forms.DialogResult.Cancel : Exit Sub
        ' Deleting before inserting leaves this form with a single Member_Photo row for the code.
        fnMemberExec("DELETE FROM Member_Photo WHERE Code=@Code", "@Code", MemberCode)
        fnMemberExec("INSERT INTO Member_Photo(Code, Photo, RegDate) VALUES(@Code, @Photo, GETDATE())", "@Code", MemberCode, "@Photo", PhotoBytes)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
