''' <summary>
''' SMS credit purchase request: the amount and payment method are sent to the vendor as a
''' request (status A); credit is added only when the vendor confirms payment, never here.
''' </summary>
Public Class frmSmsRecharge
    Inherits frmConfigItemAdd

    Public Sub New()
        MyBase.New()
        Define("SMS 충전 신청", "Velsaza..Academy_SmsCharge", "Idx", New String() {"SmsAmount;충전 건수;C:1000|3000|5000|10000|30000;1", _
               "PayMethod;결제 방법;C:무통장입금|카드결제;1"})
    End Sub

    Protected Overrides Function ExtraValues() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d("AdminCode") = ACADEMY_CODE
        d("Status") = "A"
        d("RegDate") = Now
        Return d
    End Function

    Protected Overrides Sub AfterSave(ByVal cmd As SqlClient.SqlCommand)
        ShowMsg("SMS 충전 신청이 접수되었습니다. 입금 확인 후 충전됩니다.", 3)
    End Sub
End Class
