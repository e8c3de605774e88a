''' <summary>
''' The billing notice: shown by the main window's Timer while the academy's status stays B or C
''' (fee overdue) and from MenuItem38 (요금결제). It only informs; the status is the server's.
''' </summary>
Public Class frmAlert

    Private Sub frmAlert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case VARS.ACADEMY_STATUS
            Case "B", "C"
                lblMessage.Text = "이용요금 납부일이 지났습니다." & vbCrLf & _
                                  "에듀그램 서비스의 정상 이용을 위하여 빠른 납부 확인 부탁드립니다." & vbCrLf & vbCrLf & _
                                  "학원 : " & VARS.ACADEMY_NAME & " (" & VARS.ACADEMY_CODE & ")"
            Case Else
                lblMessage.Text = "에듀그램 이용요금 결제 안내입니다." & vbCrLf & vbCrLf & _
                                  "학원 : " & VARS.ACADEMY_NAME & " (" & VARS.ACADEMY_CODE & ")"
        End Select
    End Sub

    Private Sub btnPay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPay.Click
        COMMONFUNCTION.fnViewWebPage("http://pay.example/Service/PG/PayReq.asp?AdminCode=" & VARS.ACADEMY_CODE)
    End Sub
End Class
