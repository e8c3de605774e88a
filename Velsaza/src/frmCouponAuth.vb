' Redeems a coupon number typed into the dialog by checking that it is published and unused in the
' VelsazaCoupon table, then marking it used. The field connection and command are reused on every
' OK click, so each click opens, queries and closes the same connection.
Imports System.Data.SqlClient
Public Class frmCouponAuth
    Inherits System.Windows.Forms.Form
    Dim strConn As New SqlConnection(DBCONN.ConnectionString) '스트링 설정
    Dim cmdSQL As SqlCommand = strConn.CreateCommand() 'SQL문 날리는 변수
    Dim dr As SqlDataReader 'DATAREADER

    Private Sub frmCouponAuth_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCouponNumber.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtCouponNumber.Text.Length = 0 Then
            MsgBox("인증 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtCouponNumber.Focus()
            Exit Sub
        End If

        With cmdSQL
            Try
                strConn.Open()

                .CommandText = "SELECT COUNT(*) FROM Velsaza..VelsazaCoupon WHERE c_number=@c_number AND c_pub=1 AND c_use=0 "
                With .Parameters
                    ' The command is reused across clicks, so without clearing, a second click
                    ' would add @c_number twice and the query would fail.
                    .Clear()

                    .Add("@c_number", SqlDbType.VarChar).Value = txtCouponNumber.Text
                End With

                ' A count of zero means the number is unknown, unpublished or already used.
                If .ExecuteScalar = 0 Then
                    MsgBox("잘못된 쿠폰 번호입니다.", MsgBoxStyle.Exclamation)
                    txtCouponNumber.Text = ""
                    txtCouponNumber.Focus()
                    Exit Sub
                End If

                ' This reuses the @c_number parameter already bound above.
                .CommandText = "UPDATE Velsaza..VelsazaCoupon SET c_use=1 WHERE c_number=@c_number "
                .ExecuteNonQuery()

                Call ShowMsg("쿠폰 인증이 완료되었습니다.", 2)

                ' When shown with ShowDialog, setting DialogResult closes the form and returns OK
                ' to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                ' This also runs after the Exit Sub above, so the connection is closed on every
                ' path.
                strConn.Close()
            End Try
        End With
    End Sub

End Class
