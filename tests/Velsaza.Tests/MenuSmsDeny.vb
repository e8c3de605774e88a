Imports Velsaza

' Messages > SMS 수신 거부 현황: a number put on the deny list gets no more texts.
Public Class MenuSmsDeny
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
        ' SMS credit is paid for: the test gives the demo academy one message, so that only the deny list can stop
        ' the text, and takes back what is left of it.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain + 1 WHERE AdminCode='DemoAcademy'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain - 1 + (SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "') WHERE AdminCode='DemoAcademy'")
        CleanUp()
    End Sub

    <Fact>
    Public Sub DeniedNumberGetsNoText()
        Dim frm As New frmSmsDeny
        Ctl(Of TextBox)(frm, "txtPhone").Text = "010-7171-0009"
        Ctl(Of TextBox)(frm, "txtMemo").Text = Tag
        Run(frm, "btnAdd_Click")
        Dim sendSms = App.GetType("Velsaza.SMSSEND").GetMethod("SendSms", {GetType(String), GetType(String), GetType(String), GetType(String), GetType(String)})
        Assert.False(CBool(sendSms.Invoke(Nothing, New Object() {"01071710009", "021234567", Tag, "수동발신", CStr(Code)})))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
    End Sub
End Class
