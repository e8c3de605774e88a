Imports Velsaza

' Messages > SMS 단체 전송: the checked students' parents get the text, queued in Emma.
Public Class MenuSmsListSend
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp() : AddStudent()
        ' SMS credit is paid for: the test gives the demo academy its own, and takes back what its message left.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain + 1 WHERE AdminCode='DemoAcademy'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain - 1 + (SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "') WHERE AdminCode='DemoAcademy'")
        CleanUp()
    End Sub

    <Fact>
    Public Sub CheckedStudentsParentGetsTheText()
        Dim frm As New frmSmsListSend
        Run(frm, "frmSmsListSend_Load")
        Dim lv As ListView = Ctl(Of ListView)(frm, "lvMember")
        Assert.Single(ItemsWith(lv.Items, 0, CStr(Code))).Checked = True
        Ctl(Of TextBox)(frm, "txtMessage").Text = "[학생] [날짜] " & Tag
        Assert.Equal(1, CInt(Run(frm, "SendToChecked")))
        Assert.Equal("010-7171-0002", CStr(Sql("SELECT tran_phone FROM Emma..em_tran WHERE tran_etc4='" & Code & "' AND tran_etc3='단체발송'")))
        Assert.Equal(Tag & " " & Now.ToString("MM월dd일") & " " & Tag, CStr(Sql("SELECT tran_msg FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
    End Sub
End Class
