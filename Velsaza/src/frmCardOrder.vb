Imports System.Data.SqlClient

''' <summary>
''' Order of extra equipment (attendance cards) from the vendor: one order with one detail line,
''' status A (신청완료) until the vendor confirms; frmCardOrderList lists it.
''' </summary>
Public Class frmCardOrder
    Inherits frmConfigItemAdd

    Public Sub New()
        MyBase.New()
        Define("부가장비 신청", "Velsaza..Academy_OrderInfo", "OrderIdx", New String() {"GoodsTitle;신청 품목;C:출입카드|지문인식기|카드리더기;1;x", _
               "GoodsAmount;수량;N;1;x", "PayMethod;결제 방법;C:무통장입금|카드결제;1"})
    End Sub

    Protected Overrides Function ExtraValues() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d("AdminCode") = ACADEMY_CODE
        d("OrderStatus") = "A"
        d("SellLogisDiv") = ""
        d("SellLogisNum") = ""
        d("CreditNum") = ""
        d("RegDate") = Now
        Return d
    End Function

    Protected Overrides Sub AfterSave(ByVal cmd As SqlCommand)
        cmd.CommandText = "INSERT INTO Velsaza..Academy_OrderInfo_Detail(OrderIdx, GoodsTitle, GoodsAmount, GoodsPrice) " & _
                          "SELECT MAX(OrderIdx), @GoodsTitle, @GoodsAmount, @GoodsAmount * (SELECT GoodsPrice FROM Velsaza..Talnemex_GoodsPrice WHERE GoodsTitle=@GoodsTitle) " & _
                          "FROM Velsaza..Academy_OrderInfo WHERE AdminCode=@AdminCode "
        cmd.ExecuteNonQuery()
    End Sub
End Class
