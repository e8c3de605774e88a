Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' Messages > SMS 단체 전송: the checked students' parents get the text, queued in Emma. SMS credit is paid for: a
' send beyond the academy's remaining SMS is refused, counted as failed and queues nothing. The academy is the
' test's own (one message left), so that the other test assemblies, which send for the demo academy at the same
' time, neither use nor give its credit; the student is the menu tests'.
Public Class SmsCredit
    Implements IDisposable

    Private Const Academy As String = "SmsCreditT"

    Private Shared Sub SetAcademy(ByVal code As String)
        App.GetType("Velsaza.VARS").GetField("ACADEMY_CODE", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, code)
    End Sub

    Public Sub New()
        Login() : CleanUp() : AddStudent()
        Sql("DELETE FROM Velsaza..Academy WHERE AdminCode='" & Academy & "'; " &
            "INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, Status, SmsRemain) VALUES('" & Academy & "', 'demoadmin', '" & Tag & "', 'B', 1)")
        SetAcademy(Academy)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Velsaza..Academy WHERE AdminCode='" & Academy & "'")
        CleanUp() : Login()
    End Sub

    <Fact>
    Public Sub CheckedStudentsParentGetsTheTextUntilTheCreditIsSpent()
        ' Messages > SMS 단체 전송 to the checked student's parent with one message left: it goes, with the student's
        ' name and the date filled in; a second send is refused, counted as failed and queues nothing.
        Dim frm As New frmSmsListSend
        Run(frm, "frmSmsListSend_Load")
        Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvMember").Items, 0, CStr(Code))).Checked = True
        Ctl(Of TextBox)(frm, "txtMessage").Text = "[학생] [날짜] " & Tag
        Assert.Equal(1, CInt(Run(frm, "SendToChecked")))
        Assert.Equal("010-7171-0002", CStr(Sql("SELECT tran_phone FROM Emma..em_tran WHERE tran_etc4='" & Code & "' AND tran_etc3='단체발송'")))
        Assert.Equal(Tag & " " & Now.ToString("MM월dd일") & " " & Tag, CStr(Sql("SELECT tran_msg FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
        Assert.Equal(0, CInt(Run(frm, "SendToChecked")))
        Assert.Equal(0, CInt(Sql("SELECT SmsRemain FROM Velsaza..Academy WHERE AdminCode='" & Academy & "'")))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
        ' ValreTra's send for an academy follows the same rule.
        Dim cs As String = CStr(App.GetType("Velsaza.DBCONN").GetMethod("ConnectionString", Type.EmptyTypes).Invoke(Nothing, Nothing))
        Assert.False(ValreTra.DF.fnSmsSend_Talnemex(New SqlConnection(cs), Academy, "010-7171-0002", "02-123-4567", Tag, False, Now, "", CStr(Code), Tag, ""))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
    End Sub
End Class
