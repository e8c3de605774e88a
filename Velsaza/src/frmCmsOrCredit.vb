''' <summary>
''' On load, only the admin login keeps rdoAuto2 usable; every other user has it disabled.
''' </summary>
Public Class frmCmsOrCredit

    Private Sub frmCmsOrCredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If LOGIN_USER_ID <> ADMIN_ID Then
            rdoAuto2.Enabled = False
        End If
    End Sub
End Class
