''' <summary>
''' About the program (mnuInfo): product, version, academy and the logged-in user.
''' </summary>
Public Class frmInfo

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduct.Font = New Font(lblProduct.Font.FontFamily, 12.0!, FontStyle.Bold)
        lblProduct.Text = Application.ProductName
        lblVersion.Text = "Ver. " & Application.ProductVersion
        lblAcademy.Text = VARS.ACADEMY_NAME & " (" & VARS.ACADEMY_CODE & ")"
        lblUser.Text = VARS.LOGIN_USER_NAME & "(" & VARS.LOGIN_USER_ID & ")"
    End Sub
End Class
