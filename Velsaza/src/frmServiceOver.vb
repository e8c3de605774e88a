Imports System.Data.SqlClient

''' <summary>
''' Service termination request: the administrator's password and a reason; on OK the request is
''' recorded and the academy's status becomes Q (leaving), as the settings window then assumes.
''' </summary>
Public Class frmServiceOver
    Inherits frmConfigItemAdd

    Public Sub New()
        MyBase.New()
        Define("서비스 해지 신청", "Velsaza..Academy_ServiceOver", "Idx", New String() {"Reason;해지 사유;T;1"})
    End Sub

    Protected Overrides Function CheckValues() As Boolean
        If InputBox("관리자 비밀번호를 입력하세요.", Me.Text) <> LOGIN_USER_PWD Then
            MsgBox("비밀번호가 일치하지 않습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return MsgBox("서비스를 해지하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes
    End Function

    Protected Overrides Function ExtraValues() As Dictionary(Of String, Object)
        Dim d As New Dictionary(Of String, Object)
        d("AdminCode") = ACADEMY_CODE
        d("RegDate") = Now
        Return d
    End Function

    Protected Overrides Sub AfterSave(ByVal cmd As SqlCommand)
        cmd.CommandText = "UPDATE Velsaza..Academy SET Status='Q' WHERE AdminCode=@AdminCode "
        cmd.ExecuteNonQuery()
    End Sub
End Class
