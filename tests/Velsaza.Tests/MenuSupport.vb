Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' Shared by the Menu*.vb tests (the main menu's screens for messages, accounting, attendance, statistics
' and tools): the demo academy's administrator logged in, SQL against DemoAcademy, and reflection into the
' forms' handlers and controls as the program reaches them, and the items, rows and mails the other Velsaza tests look for too, the registry
' put back and message boxes answered. Rows the tests add carry the name/text "Menu.Tests".
Friend Module MenuSupport
    Friend ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    Friend Const Tag As String = "Menu.Tests"
    Friend Const Code As Integer = 99071

    Friend Sub Login()
        For Each v As String() In {New String() {"VARS", "ACADEMY_CODE", "DemoAcademy"}, New String() {"DBCONN", "dbconnName", "DemoAcademy"},
                                   New String() {"VARS", "LOGIN_USER_ID", "demoadmin"}, New String() {"VARS", "LOGIN_USER_NAME", "데모 원장"}}
            App.GetType("Velsaza." & v(0)).GetField(v(1), BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, v(2))
        Next
        App.GetType("Velsaza.VARS").GetField("IS_GUEST_USER", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, False)
    End Sub

    Friend Function Sql(ByVal text As String) As Object
        Dim cs As String = CStr(App.GetType("Velsaza.DBCONN").GetMethod("ConnectionString", Type.EmptyTypes).Invoke(Nothing, Nothing))
        Using cn As New SqlConnection(cs)
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>A handler (sender, e) or a parameterless method of a form.</summary>
    Friend Function Run(ByVal target As Object, ByVal name As String) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Return m.Invoke(target, If(m.GetParameters().Length = 0, Nothing, New Object() {Nothing, EventArgs.Empty}))
    End Function

    Friend Function Ctl(Of T)(ByVal target As Object, ByVal name As String) As T
        Return CType(target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target), T)
    End Function

    ''' <summary>The list items whose column (0: the item's own text) shows text.</summary>
    Friend Function ItemsWith(ByVal items As IEnumerable, ByVal column As Integer, ByVal text As String) As List(Of ListViewItem)
        Dim found As New List(Of ListViewItem)
        For Each i As ListViewItem In items
            If i.SubItems(column).Text = text Then found.Add(i)
        Next
        Return found
    End Function

    ''' <summary>The rows whose column holds text.</summary>
    Friend Function RowsWith(ByVal rows As IEnumerable, ByVal column As String, ByVal text As String) As List(Of DataRow)
        Dim found As New List(Of DataRow)
        For Each r As DataRow In rows
            If r(column).ToString = text Then found.Add(r)
        Next
        Return found
    End Function

    ''' <summary>The mails the mail server holds that contain all the words, oldest file first.</summary>
    Friend Function Mails(ByVal ParamArray words() As String) As List(Of String)
        Dim found As New List(Of String)
        For Each f As String In IO.Directory.GetFiles(IO.Path.Combine(Environment.GetEnvironmentVariable("MAIL_DIR"), "new"))
            Dim text As String = IO.File.ReadAllText(f)
            Dim all As Boolean = True
            For Each w As String In words
                If Not text.Contains(w) Then all = False
            Next
            If all Then found.Add(text)
        Next
        Return found
    End Function

    ''' <summary>A test student (Code 99071) with the given columns, e.g. "SchoolName='...'".</summary>
    Friend Sub AddStudent(ByVal ParamArray cols() As String)
        Sql("INSERT INTO Member(Code, Name, Status, Mobile1, Mobile2, RegDate) VALUES(" & Code & ", '" & Tag & "', '정상', '010-7171-0001', '010-7171-0002', GETDATE())")
        For Each c As String In cols
            Sql("UPDATE Member SET " & c & " WHERE Code=" & Code)
        Next
    End Sub

    Private ReadOnly Rk As Microsoft.Win32.RegistryKey = CType(App.GetType("Velsaza.DBCONN").GetField("rk").GetValue(Nothing), Microsoft.Win32.RegistryKey)

    ''' <summary>The program's registry values (DBCONN.rk) as they are now, for RestoreRegistry.</summary>
    Friend Function SaveRegistry() As Dictionary(Of String, Object)
        Dim saved As New Dictionary(Of String, Object)
        For Each name As String In Rk.GetValueNames()
            saved(name) = Rk.GetValue(name)
        Next
        Return saved
    End Function

    Friend Sub RestoreRegistry(ByVal saved As Dictionary(Of String, Object))
        For Each name As String In Rk.GetValueNames()
            If Not saved.ContainsKey(name) Then Rk.DeleteValue(name)
        Next
        For Each pair As KeyValuePair(Of String, Object) In saved
            Rk.SetValue(pair.Key, pair.Value)
        Next
    End Sub

    Private Messages As Integer
    Private Answer As DialogResult

    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then Messages += 1 : f.DialogResult = Answer
        Next
    End Sub

    ''' <summary>Runs a handler of the form, its message boxes answered (OK, or the answer given) as a user would, and gives how many it showed.</summary>
    Friend Function Answered(ByVal frm As Object, ByVal handler As String, Optional ByVal answer As DialogResult = DialogResult.OK) As Integer
        Messages = 0 : MenuSupport.Answer = answer
        Dim timer As New Timer
        timer.Interval = 200
        AddHandler timer.Tick, AddressOf AnswerMessageBox
        timer.Start()
        Try
            Run(frm, handler)
        Finally
            timer.Stop()
        End Try
        Return Messages
    End Function

    Friend Sub CleanUp()
        Sql("DELETE FROM Member WHERE Code=" & Code & "; DELETE FROM Emma..em_tran WHERE tran_etc4='" & Code & "' OR tran_msg LIKE '%" & Tag & "%'; " &
            "DELETE FROM SmsDeny WHERE Memo='" & Tag & "'; DELETE FROM Income WHERE memo='" & Tag & "'; DELETE FROM Phonebook WHERE p_Office='" & Tag & "'; " &
            "DELETE FROM Attend WHERE Code='" & Code & "'; DELETE FROM Member_CMS_Info WHERE Code='" & Code & "'; DELETE FROM Member_CMS_Request WHERE Code='" & Code & "'; DELETE FROM Member_Mail WHERE m_Title='" & Tag & "'; DELETE FROM Permission WHERE p_name='" & Tag & "'")
    End Sub
End Module
