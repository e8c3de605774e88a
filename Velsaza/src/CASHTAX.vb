Imports System.Data.SqlClient

' *******************************************************************************************************
' 국세청 현금영수증 발행 모듈. 발행 요청은 Member_CashTax에 한 건으로 남고, 그 번호(idx)가
' 납부 기록의 현금영수증 번호가 된다. 국세청 전송 결과(DACOM_ERR_CODE)는 전송 대행사가 채운다;
' 이 설치에는 대행사 연결이 없으므로 빈 값으로 남는다.
' *******************************************************************************************************
Module CASHTAX

    ' *******************************************************************************************************
    ' Procedure : PublishCashTax()
    ' Return    : 현금영수증 번호(Member_CashTax.idx), 실패 시 0
    ' Parameters: Code 수강생, Identity 식별번호(휴대폰/사업자/카드), Price 금액,
    '             AccountDate/AccountTime 거래 일시, ItemName/Memo, IsSms 발행 알림 SMS 여부
    ' *******************************************************************************************************
    Public Function PublishCashTax(ByVal Code As String, ByVal Identity As String, ByVal Price As Integer, _
                                   ByVal AccountDate As String, ByVal AccountTime As String, _
                                   ByVal ItemName As String, ByVal Memo As String, ByVal IsSms As Boolean) As Integer
        If Identity.Trim.Length = 0 OrElse Price <= 0 Then Return 0

        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            comDB.CommandText = "INSERT INTO Member_CashTax(Code, IDENTITY_CHECK, Price, AccountDate, AccountTime, ItemName, Memo, IsSms, UserID, RegDate) " & _
                                "VALUES(@Code, @Identity, @Price, @AccountDate, @AccountTime, @ItemName, @Memo, @IsSms, @UserID, GETDATE()); SELECT @@IDENTITY"
            With comDB.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = Code
                .Add("@Identity", SqlDbType.VarChar).Value = Identity.Replace("-", "")
                .Add("@Price", SqlDbType.Int).Value = Price
                .Add("@AccountDate", SqlDbType.VarChar).Value = AccountDate
                .Add("@AccountTime", SqlDbType.VarChar).Value = AccountTime
                .Add("@ItemName", SqlDbType.VarChar).Value = IIf(ItemName.Length = 0, "수강료", ItemName)
                .Add("@Memo", SqlDbType.VarChar).Value = Memo
                .Add("@IsSms", SqlDbType.Bit).Value = IsSms
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
            End With
            Return CInt(comDB.ExecuteScalar())
        Catch ex As Exception
            ErrorReports("CASHTAX:PublishCashTax", ex.Message, ex.StackTrace)
            Return 0
        Finally
            connDB.Close()
        End Try
    End Function

End Module
