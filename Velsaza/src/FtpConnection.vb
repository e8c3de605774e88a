Imports System.IO
Imports System.Net
Imports Microsoft.Win32

''' <summary>
''' The program's FTP client (event photos, the academy image, board attachments), over
''' System.Net's FtpWebRequest. Set Hostname, Username, Password, Port, WorkDir and Passive, then
''' Connect; IsConnected tells whether the server answered. The registry value FTP_SERVER under
''' HKLM\SOFTWARE\cytalia\에듀그램 ("host" or "host:port"), when present, replaces the host and port
''' the caller set.
''' </summary>
Public Class FtpConnection
    Public Hostname As String = ""
    Public Username As String = "anonymous"
    Public Password As String = ""
    Public Port As Integer = 21
    Public WorkDir As String = "/"
    Public Passive As Boolean = True

    ''' <summary>
    ''' Set only by Connect and cleared by Disconnect; UploadFile, DownloadFile and DeleteFile
    ''' return False without sending any request while it is False.
    ''' </summary>
    Private _connected As Boolean = False

    '전송 진행 (0~100)
    Public Event pgbRefresh(ByVal intPercent As Integer)

    Public ReadOnly Property IsConnected() As Boolean
        Get
            Return _connected
        End Get
    End Property

    ''' <summary>Checks that the server accepts the login and that WorkDir can be listed.</summary>
    Public Sub Connect()
        ' Cleared first so that a failed attempt leaves IsConnected False even after an earlier
        ' success.
        _connected = False
        Try
            ' Listing WorkDir proves both the login and that the folder exists; ClsFileUpDown
            ' relies on a failure here to create the folder.
            Dim req As FtpWebRequest = NewRequest("", WebRequestMethods.Ftp.ListDirectory)
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
            End Using
            _connected = True
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("FtpConnection::Connect", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub Disconnect()
        ' Only the flag changes, because each request is created with KeepAlive off and no
        ' connection is held between calls.
        _connected = False
    End Sub

    ''' <summary>Sends a local file as WorkDir/strRemoteName; True when the server took it whole.</summary>
    Public Function UploadFile(ByVal strLocalFile As String, ByVal strRemoteName As String) As Boolean
        If Not _connected Then Return False
        Try
            Dim req As FtpWebRequest = NewRequest(strRemoteName, WebRequestMethods.Ftp.UploadFile)
            Using src As FileStream = File.OpenRead(strLocalFile)
                req.ContentLength = src.Length
                Using dst As Stream = req.GetRequestStream()
                    Dim buf(8191) As Byte
                    Dim total As Long = 0
                    Dim lastStep As Integer = 0
                    Dim n As Integer = src.Read(buf, 0, buf.Length)
                    While n > 0
                        dst.Write(buf, 0, n)
                        total += n
                        ' Progress is raised at most once per ten-percent step. For a 100,000-byte
                        ' file, the first 8,192-byte chunk gives 8 percent and no event, and the
                        ' second gives 16, which is step 1, so 16 is raised. Max with 1 avoids
                        ' division by zero, and an empty file never enters the loop and raises
                        ' nothing.
                        Dim pct As Integer = CInt(total * 100 \ Math.Max(src.Length, 1))
                        If pct \ 10 > lastStep Then
                            lastStep = pct \ 10
                            RaiseEvent pgbRefresh(pct)
                        End If
                        n = src.Read(buf, 0, buf.Length)
                    End While
                End Using
            End Using
            ' The request stream is already closed here, and the server's reply is read only now;
            ' a rejected transfer throws at this point and returns False.
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
            End Using
            Return True
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("FtpConnection::UploadFile", ex.Message, ex.StackTrace)
            Return False
        End Try
    End Function

    ''' <summary>Fetches WorkDir/strRemoteName into a local file.</summary>
    Public Function DownloadFile(ByVal strRemoteName As String, ByVal strLocalFile As String) As Boolean
        If Not _connected Then Return False
        Try
            Dim req As FtpWebRequest = NewRequest(strRemoteName, WebRequestMethods.Ftp.DownloadFile)
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
                ' The local file is created only after the server has answered.
                Using src As Stream = resp.GetResponseStream(), dst As FileStream = File.Create(strLocalFile)
                    src.CopyTo(dst)
                End Using
            End Using
            Return True
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("FtpConnection::DownloadFile", ex.Message, ex.StackTrace)
            Return False
        End Try
    End Function

    Public Function DeleteFile(ByVal strRemoteName As String) As Boolean
        If Not _connected Then Return False
        Try
            Dim req As FtpWebRequest = NewRequest(strRemoteName, WebRequestMethods.Ftp.DeleteFile)
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
            End Using
            Return True
        Catch ex As Exception
            ' Unlike the other operations, a failure here is not passed to ErrorReports.
            Return False
        End Try
    End Function

    ''' <summary>Creates WorkDir (one level) if it is missing.</summary>
    Public Sub MakeWorkDir()
        Try
            ' Only one level is created. If a parent is also missing, the resulting WebException
            ' is swallowed like the already-exists case.
            Dim req As FtpWebRequest = NewRequest("", WebRequestMethods.Ftp.MakeDirectory)
            Using resp As FtpWebResponse = CType(req.GetResponse(), FtpWebResponse)
            End Using
        Catch ex As WebException
            '이미 있음
        End Try
    End Sub

    Private Function NewRequest(ByVal strName As String, ByVal strMethod As String) As FtpWebRequest
        Dim host As String = Hostname
        Dim intPort As Integer = Port
        Dim setting As String = ""
        Try
            ' The registry is read on every request, so a change to FTP_SERVER applies to the next
            ' call; a read error keeps the caller's host and port.
            Dim rk As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\cytalia\에듀그램")
            If rk IsNot Nothing Then setting = CStr(rk.GetValue("FTP_SERVER", ""))
        Catch ex As Exception
        End Try
        If setting.Length > 0 Then
            ' For "myhost:2121" the host becomes myhost and the port 2121; without a colon only
            ' the host changes.
            host = setting.Split(":"c)(0)
            If setting.Contains(":") Then intPort = CInt(setting.Split(":"c)(1))
        End If
        ' The path gets exactly one leading slash. WorkDir "/AcademyBoard/A1/" with name
        ' "7.AcaBoard" gives "/AcademyBoard/A1/7.AcaBoard", and WorkDir "/" with the same name
        ' gives "/7.AcaBoard".
        Dim path As String = "/" & WorkDir.Trim("/"c)
        If strName.Length > 0 Then path = path.TrimEnd("/"c) & "/" & strName
        ' A directory listing gets a trailing slash, for example "/AcademyBoard/A1/".
        If strMethod = WebRequestMethods.Ftp.ListDirectory Then path = path.TrimEnd("/"c) & "/"
        Dim req As FtpWebRequest = CType(WebRequest.Create("ftp://" & host & ":" & intPort & path), FtpWebRequest)
        req.Method = strMethod
        req.Credentials = New NetworkCredential(Username, Password)
        req.UsePassive = Passive
        ' Binary mode sends the file bytes unchanged, and the timeout is 15 seconds per request.
        req.UseBinary = True
        req.KeepAlive = False
        req.Timeout = 15000
        Return req
    End Function
End Class
