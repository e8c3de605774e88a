Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports Velsaza

' Velsaza's own jobs through its own code, against the demo academy (DemoAcademy) that scripts/services.sh
' loads and serves through the SQL Server stand-in, with the FTP server it starts. Velsaza's modules are
' Friend: they are reached by reflection, as the program's forms reach them. Each test removes what it adds.
Public Class VelsazaTests
    Implements IDisposable

    ''' <summary>
    ''' The program's assembly, found through its main MDI form; each module lookup below resolves
    ''' "Velsaza." plus a module name inside it.
    ''' </summary>
    Private Shared ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    ''' <summary>
    ''' Marker that each test writes into a title, message or name column; Dispose deletes every row
    ''' that carries it.
    ''' </summary>
    Private Const Tag As String = "Velsaza.Tests"

    ''' <summary>
    ''' Returns a module's static field, public or not; callers read or set it with Nothing as the
    ''' target, since module members are shared.
    ''' </summary>
    Private Shared Function Field(ByVal moduleName As String, ByVal name As String) As FieldInfo
        Return App.GetType("Velsaza." & moduleName).GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Private Shared Function Invoke(ByVal moduleName As String, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The runtime types of the arguments pick the overload, so an Integer argument matches an
        ' Integer parameter; with no arguments the array is empty and a parameterless method such
        ' as ConnectionString or fnReturnFtpSize is found.
        Dim types As Type() = Type.GetTypeArray(args)
        ' A static method is invoked with a Nothing target; the result comes back as Object, so
        ' callers convert it with CStr, CInt or CLng.
        Return App.GetType("Velsaza." & moduleName).GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static, Nothing, types, Nothing).Invoke(Nothing, args)
    End Function

    Private Shared Sub Run(ByVal target As Object, ByVal name As String)
        ' Calls a private handler with a Nothing sender and EventArgs.Empty, as a load or click
        ' would, without the form ever being shown.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {Nothing, EventArgs.Empty})
    End Sub

    ' A designer control (Friend WithEvents: a property) or a private field of a form.
    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        ' A property is tried first because a WithEvents control is compiled as a property over a
        ' hidden field; a plain field of that name is the fallback.
        Dim prop As PropertyInfo = target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If prop IsNot Nothing Then Return prop.GetValue(target)
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Private Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The method is looked up by name alone, so the form must have exactly one private
        ' instance method of that name.
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Private Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        ' Sets the private state that the form's own handlers would have left behind.
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>
    ''' Runs one statement on a fresh connection built from the program's own connection string and
    ''' returns the first column of the first row, or Nothing when no row comes back.
    ''' </summary>
    Private Shared Function Sql(ByVal text As String) As Object
        Using cn As New SqlConnection(CStr(Invoke("DBCONN", "ConnectionString")))
            cn.Open()
            ' Returning inside Using still closes the connection once the scalar has been read.
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the login variables are reset before every
    ''' test, including any that an earlier test changed.
    ''' </summary>
    Public Sub New()
        ' What the login leaves in VARS for the demo academy's administrator.
        Field("VARS", "ACADEMY_CODE").SetValue(Nothing, "DemoAcademy")
        Field("DBCONN", "dbconnName").SetValue(Nothing, "DemoAcademy")
        Field("VARS", "LOGIN_USER_ID").SetValue(Nothing, "demoadmin")
        Field("VARS", "LOGIN_USER_NAME").SetValue(Nothing, "데모 원장")
        Field("VARS", "IS_GUEST_USER").SetValue(Nothing, False)
        ' Cleanup also runs before the test, which clears marked rows left by a run that stopped
        ' before its own Dispose.
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' One batch over five tables, including em_tran in the Emma database; each delete matches
        ' only the column that the tests fill with Tag.
        Sql("DELETE FROM Emma..em_tran WHERE tran_etc4='" & Tag & "'; DELETE FROM Board_Message WHERE b_message='" & Tag & "'; " &
            "DELETE FROM Aca_Board_Article WHERE ArticleTitle='" & Tag & "'; DELETE FROM Phonebook_List WHERE p_title='" & Tag & "'; " &
            "DELETE FROM Book_Group WHERE BookGroup='" & Tag & "'")
    End Sub

    ''' <summary>What the FTP server holds in the academy's board folder (Nothing: no such file), read as Sql reads the database.</summary>
    Private Shared Function FtpFile(ByVal name As String) As String
        ' The host comes from the registry value the program uses; CStr turns a missing value into
        ' an empty string.
        Dim server As String = CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "FTP_SERVER", ""))
        Using web As New Net.WebClient
            Try
                ' The file name is the one the program gives an attachment, for example
                ' 12.AcaBoard for article 12.
                Return web.DownloadString("ftp://" & server & "/AcademyBoard/DemoAcademy/" & name)
            Catch ex As Net.WebException
                ' Any FTP error, such as a missing file, gives Nothing, which lets a test assert
                ' that a file is gone.
                Return Nothing
            End Try
        End Using
    End Function

    <Fact>
    Public Sub PostsAttachmentGoesToTheFtpServerAndTheFileManagerRemovesIt()
        Dim local As String = Path.GetTempFileName()
        ' The content is unique to this run, so a match on the server can't come from a leftover
        ' file.
        Dim content As String = "attachment " & Guid.NewGuid.ToString
        File.WriteAllText(local, content)
        Try
            ' 글쓰기 with a file attached (what 찾기, btnOpen_Click, leaves for the chosen file), then 확인.
            Dim write As New frmAcademyBoardWrite
            Run(write, "frmLoad_Load")
            CType(Member(write, "txtBoardTitle"), TextBox).Text = Tag
            CType(Member(write, "txtContents"), TextBox).Text = "본문"
            Dim attach As TextBox = CType(Member(write, "txtFileName"), TextBox)
            ' The full path goes into Tag and only the name into Text.
            attach.Tag = local : attach.Text = Path.GetFileName(local)
            SetField(write, "isFileUpdate", True)
            ' The content is ASCII and is written without a BOM, so its length is its byte count:
            ' 11 characters plus a 36-character GUID make 47.
            SetField(write, "intFileSize", content.Length)
            Run(write, "btnOK_Click")
            Assert.Equal(DialogResult.OK, write.DialogResult)
            ' The upload is named after this index, so the index is read back by the marked title.
            Dim idx As Integer = CInt(Sql("SELECT ArticleIdx FROM Aca_Board_Article WHERE ArticleTitle='" & Tag & "'"))
            Assert.Equal(content, FtpFile(idx & ".AcaBoard"))
            ' 첨부파일 관리: the checked post's file is taken off the server.
            Dim files As New frmAcademyBoardFileList
            Run(files, "frmLoad_Load")
            For Each item As ListViewItem In CType(Member(files, "lvList"), ListView).Items
                ' Only the new post's item is checked; each item's Tag holds an article index.
                item.Checked = CInt(item.Tag) = idx
            Next
            ' The delete routine returns how many files it removed, which is one here.
            Assert.Equal(1, CInt(CallPrivate(files, "lfnDeleteArticleFile")))
            Assert.Null(FtpFile(idx & ".AcaBoard"))
        Finally
            File.Delete(local)
        End Try
    End Sub

    <Fact>
    Public Sub BoardScreensOpenForAnAcademyWithNoFileSpace()
        ' The size routine runs first, while the academy's stored total is still in place.
        Invoke("COMMONFUNCTION", "fnReturnFtpSize")
        ' The original total is kept so that Finally can put it back.
        Dim total As Object = Sql("SELECT FtpTotalByte FROM Velsaza..Academy_PayInfo WHERE AdminCode='DemoAcademy'")
        ' A total of zero is the case under test: both forms must still load and draw the bar with
        ' width 0.
        Sql("UPDATE Velsaza..Academy_PayInfo SET FtpTotalByte=0 WHERE AdminCode='DemoAcademy'")
        Try
            ' 첨부파일 관리 and 글쓰기 draw an empty space bar.
            Dim files As New frmAcademyBoardFileList
            Run(files, "frmLoad_Load")
            Assert.Equal(0, CType(Member(files, "lblUseGraph"), Label).Width)
            Dim write As New frmAcademyBoardWrite
            Run(write, "frmLoad_Load")
            Assert.Equal(0, CType(Member(write, "lblUseGraph"), Label).Width)
        Finally
            ' This restore lives here rather than in Dispose because the row carries no Tag.
            Sql("UPDATE Velsaza..Academy_PayInfo SET FtpTotalByte=" & CLng(total) & " WHERE AdminCode='DemoAcademy'")
        End Try
    End Sub

    <Fact>
    Public Sub SecretPostOpensWithItsPassword()
        ' The row is inserted directly with SecretTF 1 and password pw-1, so only the password
        ' form is exercised.
        Sql("INSERT INTO Aca_Board_Article(ArticleTitle, ArticleContents, SecretTF, Password, UserID) VALUES('" & Tag & "', '본문', 1, 'pw-1', 'demoadmin')")
        Dim idx As Integer = CInt(Sql("SELECT ArticleIdx FROM Aca_Board_Article WHERE ArticleTitle='" & Tag & "'"))
        Dim frm As New frmPasswordConfirm(idx)
        CType(Member(frm, "txtPassword"), TextBox).Text = "pw-1"
        Run(frm, "btnOK_Click")
        ' OK means the typed password matched the stored one.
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
        ' The new note is found by its tag and its recipient, and b_read=0 shows that it starts
        ' unread.
        Dim no As Integer = CInt(Sql("SELECT no FROM Board_Message WHERE b_message='" & Tag & "' AND to_id='teacher1' AND b_read=0"))

        ' The login switches to the receiver before the note is opened; the constructor resets it
        ' for the next test.
        Field("VARS", "LOGIN_USER_ID").SetValue(Nothing, "teacher1")
        Dim read As New frmReadMessage
        read.idx = no
        ' The reader's load handler carries the name frmSendMessage_Load.
        Run(read, "frmSendMessage_Load")
        Assert.Equal("demoadmin", read.FromID)
        ' Loading the note as its receiver has set b_read.
        Assert.True(CBool(Sql("SELECT b_read FROM Board_Message WHERE no=" & no)))
    End Sub

    <Fact>
    Public Sub CallIsDialledThroughTheDialerAndLogged()
        Dim frm As New frmPhoneCall
        ' These private fields are set as choosing a contact would set them.
        SetField(frm, "s_Telnumber", "010-7777-0002")
        SetField(frm, "s_Name", Tag)
        ' The dialer control is taken before the click so that its LastNumber can be read
        ' afterwards.
        Dim dialer As AxMULTICIDLib.AxMulticid = CType(Member(frm, "AxMulticid2"), AxMULTICIDLib.AxMulticid)
        Run(frm, "btnCall_Click")
        ' Dashes are stripped for dialling, so 010-7777-0002 becomes 01077770002, while the log
        ' keeps the number as given.
        Assert.Equal("01077770002", dialer.LastNumber)
        Assert.Equal("010-7777-0002", CStr(Sql("SELECT p_phone FROM Phonebook_List WHERE p_title='" & Tag & "' AND p_div='S'")))
    End Sub

    <Fact>
    Public Sub BookGroupIsAddedAndRemoved()
        Dim reg As New frmBookManagerGroupReg(0)
        CType(Member(reg, "txtName"), TextBox).Text = Tag
        ' lfnSave returns True when the group is stored.
        Assert.True(CBool(CallPrivate(reg, "lfnSave")))
        Dim idx As Integer = CInt(Sql("SELECT BookGroupIdx FROM Book_Group WHERE BookGroup='" & Tag & "'"))
        ' The group is removed through the list form, by the index read back above.
        Assert.True(CBool(CallPrivate(New frmBookManagerGroup, "lfnDeleteBookGroup", idx)))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Book_Group WHERE BookGroup='" & Tag & "'")))
    End Sub

End Class
