Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports Velsaza

' Velsaza's own jobs through its own code, against the demo academy (DemoAcademy) that scripts/services.sh
' loads and serves through the SQL Server stand-in, with the FTP server it starts. Velsaza's modules are
' Friend: they are reached by reflection, as the program's forms reach them. Each test removes what it adds.
Public Class VelsazaTests
    Implements IDisposable

    Private Shared ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    Private Const Tag As String = "Velsaza.Tests"

    Private Shared Function Field(ByVal moduleName As String, ByVal name As String) As FieldInfo
        Return App.GetType("Velsaza." & moduleName).GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Private Shared Function Invoke(ByVal moduleName As String, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim types As Type() = Type.GetTypeArray(args)
        Return App.GetType("Velsaza." & moduleName).GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static, Nothing, types, Nothing).Invoke(Nothing, args)
    End Function

    Private Shared Sub Run(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ' A designer control (Friend WithEvents: a property) or a private field of a form.
    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim prop As PropertyInfo = target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If prop IsNot Nothing Then Return prop.GetValue(target)
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Private Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Private Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    Private Shared Function Sql(ByVal text As String) As Object
        Using cn As New SqlConnection(CStr(Invoke("DBCONN", "ConnectionString")))
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    Public Sub New()
        ' What the login leaves in VARS for the demo academy's administrator.
        Field("VARS", "ACADEMY_CODE").SetValue(Nothing, "DemoAcademy")
        Field("DBCONN", "dbconnName").SetValue(Nothing, "DemoAcademy")
        Field("VARS", "LOGIN_USER_ID").SetValue(Nothing, "demoadmin")
        Field("VARS", "LOGIN_USER_NAME").SetValue(Nothing, "데모 원장")
        Field("VARS", "IS_GUEST_USER").SetValue(Nothing, False)
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Emma..em_tran WHERE tran_etc4='" & Tag & "'; DELETE FROM Board_Message WHERE b_message='" & Tag & "'; " &
            "DELETE FROM Aca_Board_Article WHERE ArticleTitle='" & Tag & "'; DELETE FROM Phonebook_List WHERE p_title='" & Tag & "'; " &
            "DELETE FROM Book_Group WHERE BookGroup='" & Tag & "'")
    End Sub

    Private FtpCode As Integer

    Private Sub FtpComplete(ByVal local As String, ByVal remote As String, ByVal code As Integer)
        FtpCode = code
    End Sub

    <Fact>
    Public Sub BoardAttachmentGoesToFtpServerAndBack()
        Dim local As String = Path.GetTempFileName()
        Dim back As String = local & ".back"
        File.WriteAllText(local, "첨부 " & Guid.NewGuid.ToString)
        Try
            Dim ftp As New ClsFileUpDown(ClsFileUpDown.FtpSelect.AcademyBoard, Nothing)
            FtpCode = -1
            AddHandler ftp.eventComplite, AddressOf FtpComplete
            Assert.True(ftp.fnfileUpLoad(local, "999999.AcaBoard"))
            Assert.Equal(0, FtpCode)
            Assert.True(ftp.fnfileDownLoad("999999.AcaBoard", back))
            Assert.Equal(File.ReadAllText(local), File.ReadAllText(back))
            Assert.True(ftp.fnfileDelete("999999.AcaBoard"))
            Assert.False(ftp.fnfileDownLoad("999999.AcaBoard", back & "2"))
        Finally
            For Each f As String In {local, back, back & "2"}
                If File.Exists(f) Then File.Delete(f)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub SecretPostOpensWithItsPassword()
        Sql("INSERT INTO Aca_Board_Article(ArticleTitle, ArticleContents, SecretTF, Password, UserID) VALUES('" & Tag & "', '본문', 1, 'pw-1', 'demoadmin')")
        Dim idx As Integer = CInt(Sql("SELECT ArticleIdx FROM Aca_Board_Article WHERE ArticleTitle='" & Tag & "'"))
        Dim frm As New frmPasswordConfirm(idx)
        CType(Member(frm, "txtPassword"), TextBox).Text = "pw-1"
        Run(frm, "btnOK_Click")
        Assert.Equal(DialogResult.OK, frm.DialogResult)
    End Sub

    <Fact>
    Public Sub NoteIsSentAndMarkedReadByItsReceiver()
        Dim send As New frmSendMessage
        send.ToID = "teacher1"
        send.ToNickname = "김선생"
        Run(send, "frmSendMessage_Load")
        CType(Member(send, "txtMessage"), TextBox).Text = Tag
        Run(send, "btnOK_Click")
        Dim no As Integer = CInt(Sql("SELECT no FROM Board_Message WHERE b_message='" & Tag & "' AND to_id='teacher1' AND b_read=0"))

        Field("VARS", "LOGIN_USER_ID").SetValue(Nothing, "teacher1")
        Dim read As New frmReadMessage
        read.idx = no
        Run(read, "frmSendMessage_Load")
        Assert.Equal("demoadmin", read.FromID)
        Assert.True(CBool(Sql("SELECT b_read FROM Board_Message WHERE no=" & no)))
    End Sub

    <Fact>
    Public Sub CallIsDialledThroughTheDialerAndLogged()
        Dim frm As New frmPhoneCall
        SetField(frm, "s_Telnumber", "010-7777-0002")
        SetField(frm, "s_Name", Tag)
        Dim dialer As AxMULTICIDLib.AxMulticid = CType(Member(frm, "AxMulticid2"), AxMULTICIDLib.AxMulticid)
        Run(frm, "btnCall_Click")
        Assert.Equal("01077770002", dialer.LastNumber)
        Assert.Equal("010-7777-0002", CStr(Sql("SELECT p_phone FROM Phonebook_List WHERE p_title='" & Tag & "' AND p_div='S'")))
    End Sub

    <Fact>
    Public Sub BookGroupIsAddedAndRemoved()
        Dim reg As New frmBookManagerGroupReg(0)
        CType(Member(reg, "txtName"), TextBox).Text = Tag
        Assert.True(CBool(CallPrivate(reg, "lfnSave")))
        Dim idx As Integer = CInt(Sql("SELECT BookGroupIdx FROM Book_Group WHERE BookGroup='" & Tag & "'"))
        Assert.True(CBool(CallPrivate(New frmBookManagerGroup, "lfnDeleteBookGroup", idx)))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Book_Group WHERE BookGroup='" & Tag & "'")))
    End Sub

End Class
