''' <summary>
''' 수강생 사진을 크게 본다.
''' </summary>
Public Class frmPhotoView
    Public MemberCode As String = ""

    Private Sub frmPhotoView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picPhoto.Image = MEMBERSTATUS.ReturnMemberPhoto(MemberCode)
    End Sub

    ''' <summary>
    ''' A click on the close button and a click on the enlarged photo itself both close the form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click, picPhoto.Click
        Me.Close()
    End Sub
End Class
