Imports Velsaza

' Messages > SMS 수신 거부 현황: a number put on the deny list gets no more texts.
Public Class MenuSmsDeny
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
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
