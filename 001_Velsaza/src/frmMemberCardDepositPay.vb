Imports System.Data.SqlClient

''' <summary>
''' Payment of a student's card deposit: the amount is added to Member.EduregDeposit and written
''' to the Income ledger (the reverse of the deposit refund in frmMemberCardModify).
''' </summary>
Public Class frmMemberCardDepositPay
    Inherits frmConfigItemAdd

    Public MemberCode As String = ""

    Public Sub New()
        MyBase.New()
        Define("보증금 입금", "Income", "No", New String() {"Incomeprice;보증금;N;1", "memo;메모;T;0"})
    End Sub

    Protected Overrides Function ExtraValues() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d("Incomediv") = "수입"
        d("Incometitle") = "보증금 입금"
        d("expenseprice") = 0
        d("regdate") = Now
        Return d
    End Function

    Protected Overrides Function CheckValues() As Boolean
        If Val(Box("Incomeprice").Text) <= 0 Then MsgBox("보증금을 입력하세요.", MsgBoxStyle.Exclamation) : Return False
        If Box("memo").Text.Length = 0 Then Box("memo").Text = MemberCode & " 학생의 보증금 입금"
        Return True
    End Function

    Protected Overrides Sub AfterSave(ByVal cmd As SqlCommand)
        cmd.CommandText = "UPDATE Member SET EduregDeposit = ISNULL(EduregDeposit, 0) + @Incomeprice WHERE code=@code "
        cmd.Parameters.Add("@code", SqlDbType.VarChar).Value = MemberCode
        cmd.ExecuteNonQuery()
    End Sub
End Class
