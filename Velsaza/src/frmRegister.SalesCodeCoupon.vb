' Handles three buttons on the registration form: checking a sales code against the database,
' sending an HTML mail whose body comes from ReturnMail, and cancelling registration. The code
' check uses the form-level connection, command and reader (strConn, cmdSQL, dr) shared with other
' members. A matching code is stored in UserInputCode, and the text box and button are then
' disabled, so a code is accepted once per form. Failures in the query or the mail go to
' ErrorReports rather than propagating.
Imports System
Imports System.Web.Mail
Imports System.Data.SqlClient
Imports NControlLibrary

Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    Public Structure GoodsSell
        Dim GoodsTitle As String
        Dim Amount As Integer
        Dim Price As Integer
    End Structure

#Region "영업 코드 메뉴--------------"
    Private Sub btnCheckSalesCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckSalesCode.Click
        ' Trim applies only to this length test; the text sent and stored is untrimmed. For
        ' example, "12345 " has a trimmed length of 5 and is rejected.
        If txtSalesCode.Text.Trim.Length < 6 Then
            MsgBox("6자리의 영업 코드를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            txtSalesCode.Text = ""
            txtSalesCode.Focus()

        Else
            Try
                Cursor = Cursors.WaitCursor
                strConn.Open()
                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "Velsaza..SP_SALESINFO_USER_INPUTCODE_CHECK"

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@InputCode", SqlDbType.Char).Value = txtSalesCode.Text
                End With

                dr = cmdSQL.ExecuteReader

                ' Any row counts as a match. Each row read repeats the same steps, so a code
                ' returning two rows shows the message twice and keeps the last row's names.
                If dr.HasRows Then
                    Do While dr.Read
                        UserInputCode = txtSalesCode.Text
                        txtSalesMessage.Text = dr.Item("CompanyTitle") & " " & dr.Item("UserName")
                        txtSalesCode.Enabled = False
                        btnCheckSalesCode.Enabled = False
                        MsgBox("담당 영업 직원이 선택되었습니다.", MsgBoxStyle.Information)
                    Loop

                Else
                    MsgBox("일치하는 정보가 없습니다.", MsgBoxStyle.Exclamation)
                    txtSalesCode.Text = ""
                    txtSalesCode.Focus()

                End If

            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                ' Runs even after a failed query, so the shared connection is closed before the
                ' next Open call.
                strConn.Close()
                Cursor = Cursors.Default
            End Try

        End If

    End Sub
#End Region

#Region "이미 수강 생인지 확인 --------------"
    Private Sub btnCouponAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCouponAuth.Click
        Dim objMailMessage As New MailMessage

        Try

            With objMailMessage
                ' In CDO, 1 selects basic authentication and sendusing 2 sends over the network to
                ' the server and port below.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", 1)
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", "sender@mail.example")
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", NPASS.ReturnDecrypt("_[Z\XWUZTWTQOQORLLIKIKFFFJB", "YOUR_DECRYPT_KEY"))
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusing", 2)
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserver", "mw-001.cafe24.com")
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", 25)

                .To = "recipient@mail.example"
                .From = "elvetia <noreply@mail.example>"
                .BodyFormat = MailFormat.Html
                .Subject = "[elvetia]elvetia 회원가입에 감사드립니다."
                .Body = ReturnMail()
            End With

            SmtpMail.Send(objMailMessage)


        Catch ex As Exception
            ' The "#9" suffix sets these reports apart from the sales-code handler's, which pass
            ' only Me.Text.
            ErrorReports(Me.Text & " - #9", ex.Message, ex.StackTrace)

        End Try
    End Sub
#End Region

#Region "취소 메뉴 --------------"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel does nothing once FormStepNum reaches 9.
        If FormStepNum < 9 Then
            If MsgBox("정말로 학원 등록을 취소하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        End If
    End Sub
#End Region

End Class
