Imports System.IO
Imports System.Reflection
Imports Velsaza

' Messages > 이메일 발송 현황: a student's mail reaches the SMTP server (the sink in MAIL_DIR) and is recorded.
Public Class MenuMail
    Implements IDisposable

    ''' <summary>
    ''' Login comes first so the statics the program reads, DBCONN's connection name among them, are
    ''' set before CleanUp sends its SQL. Dispose runs CleanUp again, so each test starts and ends
    ''' without its Member_Mail row.
    ''' </summary>
    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub MailReachesTheServerAndIsRecorded()
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("MAIL_DIR"), "new")
        Dim before As Integer = Directory.GetFiles(folder).Length
        ' SendMail is looked up by its six String parameters, so a change to its signature leaves
        ' send Nothing and the test fails at Invoke.
        Dim send As MethodInfo = App.GetType("Velsaza.COMMONFUNCTION").GetMethod("SendMail", {GetType(String), GetType(String), GetType(String), GetType(String), GetType(String), GetType(String)})
        ' The subject is Tag, which both the mail lookup and the Member_Mail query below match on.
        Assert.True(CBool(send.Invoke(Nothing, New Object() {CStr(Code), "student@example.test", "office@example.test", Tag, "본문 " & Tag, ""})))
        ' Last throws if no file in the sink has this subject line.
        Dim mail As String = Mails("Subject: " & Tag).Last
        Assert.Contains("student@example.test", mail)
        Assert.Equal("student@example.test", CStr(Sql("SELECT Email FROM Member_Mail WHERE m_Title='" & Tag & "'")))
        Assert.True(Directory.GetFiles(folder).Length > before)
    End Sub
End Class
