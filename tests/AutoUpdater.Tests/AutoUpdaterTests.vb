Imports System.IO
Imports System.Net
Imports System.Reflection
Imports AutoUpdater

' AutoUpdater's jobs through its own code: the list of out-of-date files read from a served UpdateList.xml,
' the download into Update\, the move into place and restore mode (-R). The code works in Application.StartupPath,
' which under dotnet test is the test host's folder: the tests put their files in its subfolder Local (and Update\)
' and remove them afterwards. That folder is the .NET SDK's, shared by every checkout's test run on this machine: a test
' holds the file AutoUpdater.Tests.lock there while it runs (one a run stopped midway left is taken after a minute).
Public Class AutoUpdaterTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run in declaration order before the constructor body, so the lock is held
    ''' before any other field or the constructor touches the shared program folder; TakeLock does
    ''' not return until it holds the lock.
    ''' </summary>
    Private ReadOnly Lock As FileStream = TakeLock()
    ''' <summary>
    ''' The updater's assembly, through which its types (DBCONN, COMMONFUNCTION) are reached by
    ''' name.
    ''' </summary>
    Private ReadOnly Updater As [Assembly] = GetType(frmAutoUpdater2).Assembly
    ''' <summary>
    ''' A new GUID gives each test instance its own temporary folder, which the HTTP server below
    ''' serves as its root.
    ''' </summary>
    Private ReadOnly Served As String = Path.Combine(Path.GetTempPath(), "AutoUpdater.Tests." & Guid.NewGuid().ToString("N"))
    Private ReadOnly Program As String = Application.StartupPath
    ''' <summary>
    ''' Rows and sbFileMove name this folder by the relative location "AutoUpdater.Tests".
    ''' </summary>
    Private ReadOnly Local As String = Path.Combine(Program, "AutoUpdater.Tests")
    ''' <summary>
    ''' This is evaluated before the constructor creates Update, so it is True only when this
    ''' instance makes the folder, and Dispose removes Update only in that case.
    ''' </summary>
    Private ReadOnly UpdateMade As Boolean = Not Directory.Exists(Path.Combine(Program, "Update"))

    Public Sub New()
        Directory.CreateDirectory(Served)
        Directory.CreateDirectory(Local)
        Directory.CreateDirectory(Path.Combine(Program, "Update"))
    End Sub

    ''' <summary>
    ''' Besides the two folders, it removes the files the download and restore tests leave in the
    ''' program folder; File.Delete does nothing when a file does not exist.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Served, True)
        Directory.Delete(Local, True)
        File.Delete(Path.Combine(Program, "Update", "fetched.txt"))
        File.Delete(Path.Combine(Program, "Velsaza.exe"))
        If UpdateMade Then Directory.Delete(Path.Combine(Program, "Update"), True)
        File.Delete(Lock.Name)
        Lock.Dispose()
    End Sub

    ''' <summary>
    ''' FileMode.CreateNew throws IOException while another test holds the file, so only one test
    ''' gets past here at a time. Example: a lock last written at 10:00:00 is deleted at 10:01:05,
    ''' and the next try creates it.
    ''' </summary>
    Private Shared Function TakeLock() As FileStream
        Dim name As String = Path.Combine(Application.StartupPath, "AutoUpdater.Tests.lock")
        Do
            Try
                Return New FileStream(name, FileMode.CreateNew)
            Catch ex As IOException
                ' The file may disappear between the failed create and this check, so its
                ' existence is tested before its age is read.
                If File.Exists(name) AndAlso File.GetLastWriteTime(name) < Now.AddMinutes(-1) Then File.Delete(name)
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Function

    ' Serves the folder Served over HTTP on 127.0.0.1, as the update server does; returns its address.
    Private Function Serve() As String
        ' Port 0 makes the system choose a free port. The probe is stopped at once so that
        ' HttpListener can bind the same port.
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim address = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        Dim listener As New HttpListener()
        listener.Prefixes.Add(address)
        listener.Start()
        ' Answer runs on a pool thread with the listener as its state and loops for as long as the
        ' listener keeps returning requests.
        Threading.Tasks.Task.Factory.StartNew(AddressOf Answer, listener)
        Return address
    End Function

    Private Sub Answer(ByVal state As Object)
        Dim listener As HttpListener = CType(state, HttpListener)
        Do
            Dim context = listener.GetContext()
            ' The URL path, without its leading slash, names a file in Served; for example,
            ' /UpdateList.xml reads Served\UpdateList.xml.
            Dim body = File.ReadAllBytes(Path.Combine(Served, context.Request.Url.AbsolutePath.TrimStart("/"c)))
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    ''' <summary>
    ''' Writes the served list with DownloadPath set to the served address, followed by the given
    ''' rows joined in order.
    ''' </summary>
    Private Sub WriteList(ByVal address As String, ByVal ParamArray rows As String())
        File.WriteAllText(Path.Combine(Served, "UpdateList.xml"), "<ObjectList><ServerConfig><ServerStatus>true</ServerStatus><SetIp>127.0.0.1</SetIp>" &
            "<SetPort>11433</SetPort></ServerConfig><UpdateConfig><DownloadPath>" & address & "</DownloadPath></UpdateConfig>" & String.Join("", rows) & "</ObjectList>")
    End Sub

    ''' <summary>
    ''' Builds one UpdateList entry; passing "false" as enabled gives a disabled row.
    ''' </summary>
    Private Function Row(ByVal name As String, ByVal type As String, ByVal location As String, ByVal version As String, Optional ByVal enabled As String = "true") As String
        Return "<UpdateList><ObjectName>" & name & "</ObjectName><ObjectType>" & type & "</ObjectType><ObjectSize>1</ObjectSize><Location>" & location &
            "</Location><Version>" & version & "</Version><MakeDate>2021-01-01 00:00:00</MakeDate><EnableTF>" & enabled & "</EnableTF></UpdateList>"
    End Function

    Private Function NewUpdater(ByVal listAddress As String) As frmAutoUpdater2
        ' PROJECT_XML_ADDRESS is a shared field, set before the form is created so that the new
        ' form sees this list address.
        Updater.GetType("AutoUpdater.DBCONN").GetField("PROJECT_XML_ADDRESS").SetValue(Nothing, listAddress)
        Return New frmAutoUpdater2()
    End Function

    Private Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        ' A Type target calls a static method with no instance; any other target calls an instance
        ' method. The flags also reach non-public members.
        Dim t As Type = If(TypeOf target Is Type, target, target.GetType())
        Return t.GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Static).Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    Private Function Listed(ByVal form As frmAutoUpdater2) As String()
        Dim names As New List(Of String)
        ' Controls.Find searches child controls too, and the item texts come back in list order.
        For Each i As ListViewItem In CType(form.Controls.Find("lvUpdateFiles", True)(0), ListView).Items
            names.Add(i.Text)
        Next
        Return names.ToArray()
    End Function

    <Fact>
    Public Sub ListsTheFilesTheServedListHasNewer()
        File.WriteAllText(Path.Combine(Local, "old.txt"), "")
        File.SetLastWriteTime(Path.Combine(Local, "old.txt"), #1/1/2020#)
        File.WriteAllText(Path.Combine(Local, "new.txt"), "")
        ' A copy of the updater's own assembly gives a file that carries a real version for the
        ' listed versions to be compared against.
        File.Copy(Updater.Location, Path.Combine(Local, "AutoUpdater.exe"))
        Dim address = Serve()
        ' The expected list shows the following: the file dated 2020 is listed and the one written
        ' just now is not; the exe is listed once although two rows name it; the absent gone.dll
        ' is listed; and the disabled off.dll is not.
        WriteList(address, Row("old.txt", "txt", "AutoUpdater.Tests", "1"), Row("new.txt", "txt", "AutoUpdater.Tests", "1"), Row("AutoUpdater.exe", "exe", "AutoUpdater.Tests", "0.0.0.1"),
                  Row("AutoUpdater.exe", "exe", "AutoUpdater.Tests", "0.0.0.0"), Row("gone.dll", "dll", "AutoUpdater.Tests", "1.0.0.0"), Row("off.dll", "dll", "AutoUpdater.Tests", "1.0.0.0", "false"))
        Using form = NewUpdater(address & "UpdateList.xml")
            ' fnInitUpdateList returns True when the list has been read and shown.
            Assert.True(Invoke(form, "fnInitUpdateList"))
            Assert.Equal({"old.txt", "AutoUpdater.exe", "gone.dll"}, Listed(form))
        End Using
    End Sub

    <Fact>
    Public Sub ListsAFileWhoseServedVersionHasMoreDigits()
        ' System.Resources.Extensions.dll's file version is 8.0.x: 10.0.0.0 is newer.
        File.Copy(GetType(System.Resources.Extensions.DeserializingResourceReader).Assembly.Location, Path.Combine(Local, "ext.dll"))
        Dim address = Serve()
        WriteList(address, Row("ext.dll", "dll", "AutoUpdater.Tests", "10.0.0.0"))
        Using form = NewUpdater(address & "UpdateList.xml")
            Assert.True(Invoke(form, "fnInitUpdateList"))
            Assert.Equal({"ext.dll"}, Listed(form))
        End Using
    End Sub

    <Fact>
    Public Sub DownloadsAFileIntoUpdate()
        ' fnDownLoad is static on COMMONFUNCTION and takes the server address and a file name. The
        ' file lands in Program\Update, where Dispose deletes it.
        File.WriteAllText(Path.Combine(Served, "fetched.txt"), "new content")
        Invoke(Updater.GetType("AutoUpdater.COMMONFUNCTION"), "fnDownLoad", Serve(), "fetched.txt")
        Assert.Equal("new content", File.ReadAllText(Path.Combine(Program, "Update", "fetched.txt")))
    End Sub

    ' Closes the message the updater shows, once it is shown.
    Private Sub CloseMessage(ByVal sender As Object, ByVal e As EventArgs)
        ' Stops the timer and closes the first open form, whichever it is; with no open form the
        ' timer keeps ticking.
        For Each f As Form In Application.OpenForms
            CType(sender, Timer).Stop()
            f.Close()
            Exit For
        Next
    End Sub

    <Fact>
    Public Sub DownloadOfAFileTheServerLacksFails()
        ' The update server scripts/services.sh starts, as the registry value UPDATE_XML names it.
        Dim server = CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "UPDATE_XML", "")).Replace("UpdateList.xml", "")
        ' A Windows Forms timer ticks on the message loop, which the updater's modal message keeps
        ' pumping, so CloseMessage runs while fnDownLoad is still waiting.
        Dim tmr As New Timer
        tmr.Interval = 200
        AddHandler tmr.Tick, AddressOf CloseMessage
        tmr.Start()
        Dim result = Invoke(Updater.GetType("AutoUpdater.COMMONFUNCTION"), "fnDownLoad", server, "missing.txt")
        tmr.Stop()
        ' A non-zero result from fnDownLoad is taken as failure.
        Assert.NotEqual(0, result)
    End Sub

    <Fact>
    Public Sub ReplacesTheInstalledFileWithTheDownloadedOne()
        File.WriteAllText(Path.Combine(Local, "moved.txt"), "old")
        File.WriteAllText(Path.Combine(Program, "Update", "moved.txt"), "new")
        ' sbFileMove needs no list, so the list address is left empty.
        Using form = NewUpdater("")
            ' sbFileMove takes the location relative to the program folder and the file name.
            Invoke(form, "sbFileMove", "AutoUpdater.Tests", "moved.txt")
        End Using
        Assert.Equal("new", File.ReadAllText(Path.Combine(Local, "moved.txt")))
        Assert.False(File.Exists(Path.Combine(Program, "Update", "moved.txt")))
    End Sub

    <Fact>
    Public Sub RestoreModeRemovesTheProgramSoItIsFetchedAgain()
        File.WriteAllText(Path.Combine(Program, "Velsaza.exe"), "")
        Dim address = Serve()
        ' An empty location puts the row's file in the program folder itself.
        WriteList(address, Row("Velsaza.exe", "exe", "", "0.0.0.0"))
        Dim restoreMode = Updater.GetType("AutoUpdater.DBCONN").GetField("RESTORE_MODE")
        ' RESTORE_MODE is shared, so it is set before the form loads and reset in Finally for the
        ' tests that follow.
        restoreMode.SetValue(Nothing, True)
        Try
            Using form = NewUpdater(address & "UpdateList.xml")
                ' The Load handler is called directly, with the form as sender, so that it runs
                ' without showing the form.
                Invoke(form, "frmPMILoader_Load", form, EventArgs.Empty)
                Assert.False(File.Exists(Path.Combine(Program, "Velsaza.exe")))
                Assert.Equal({"Velsaza.exe"}, Listed(form))
            End Using
        Finally
            restoreMode.SetValue(Nothing, False)
        End Try
    End Sub
End Class
