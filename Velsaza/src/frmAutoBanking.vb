''' <summary>
''' CMS auto-debit application for the service fee: bank, account, holder and birth/business
''' number are recorded for the academy; OK when the application is saved.
''' </summary>
Public Class frmAutoBanking
    Inherits frmConfigItemAdd

    Public Sub New()
        MyBase.New()
        Define("CMS 출금이체 신청", "Velsaza..Academy_AutoBanking", "Idx", New String() {"BankName;은행;C:국민은행|신한은행|우리은행|하나은행|농협|기업은행|우체국;1", _
               "AccountNum;계좌번호;T;1", "AccountName;예금주;T;1", "BirthNum;생년월일/사업자번호;T;1"})
    End Sub

    Protected Overrides Function ExtraValues() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d("AdminCode") = ACADEMY_CODE
        d("RegDate") = Now
        Return d
    End Function

    Protected Overrides Sub AfterSave(ByVal cmd As SqlClient.SqlCommand)
        IS_AUTO_BANKING = True
    End Sub
End Class
