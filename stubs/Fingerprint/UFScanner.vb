' Stand-in for the fingerprint scanner SDK (namespace Suprema: UFScannerManager, UFScanner,
' UFMatcher, UFDatabase, UFS_STATUS, UFD_STATUS), with the members the programs call.
' There is no scanner device here: a scanner is present when its image folder exists. The folder
' is the FINGER_SCAN_DIR environment variable, or else the "finger" folder beside the program.
' "Placing a finger" is dropping an image file (bmp, png, jpg, gif) into that folder; a capture
' takes the oldest one and moves it into the folder's "captured" subfolder. The template is
' the image reduced to 16 x 16 grey levels (256 bytes), and two templates match when their
' average difference per byte stays within a bound set by the matcher's security level.

Public Enum UFS_STATUS
    UFS_OK = 0
    UFS_ERROR = -1
    UFS_ERR_NOT_INITIALIZED = -2
    UFS_ERR_NO_SCANNER = -3
    UFS_ERR_TIMEOUT = -4
    UFS_ERR_NO_IMAGE = -5
    UFS_ERR_NOT_AN_IMAGE = -6
    UFS_ERR_CORE_NOT_DETECTED = -7
    UFS_ERR_INVALID_TEMPLATE = -8
End Enum

Public Enum UFD_STATUS
    UFD_OK = 0
    UFD_ERROR = -1
    UFD_ERR_INVALID_CONNECTION = -2
    UFD_ERR_NOT_OPENED = -3
End Enum

''' <summary>Finds the scanners (image folders) attached to this machine.</summary>
Public Class UFScannerManager

    Private ReadOnly m_Owner As Object
    Private ReadOnly m_Scanners As New List(Of UFScanner)

    ''' <summary>The owner is the window the scanners report to (kept, not used).</summary>
    Public Sub New(ByVal owner As Object)
        m_Owner = owner
    End Sub

    Public ReadOnly Property Scanners() As IList(Of UFScanner)
        Get
            Return m_Scanners.AsReadOnly()
        End Get
    End Property

    Public Function Init() As UFS_STATUS
        m_Scanners.Clear()
        Dim folder As String = Environment.GetEnvironmentVariable("FINGER_SCAN_DIR")
        If String.IsNullOrEmpty(folder) Then
            folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "finger")
        End If
        If Directory.Exists(folder) Then m_Scanners.Add(New UFScanner(folder))
        Return UFS_STATUS.UFS_OK
    End Function

    Public Function Uninit() As UFS_STATUS
        m_Scanners.Clear()
        Return UFS_STATUS.UFS_OK
    End Function

End Class

''' <summary>One scanner: captures image files from its folder and extracts templates.</summary>
Public Class UFScanner

    Public Const TEMPLATE_SIDE As Integer = 16
    Public Const TEMPLATE_SIZE As Integer = TEMPLATE_SIDE * TEMPLATE_SIDE

    Private ReadOnly m_Folder As String
    Private m_Image() As Byte

    ''' <summary>Milliseconds a capture waits for an image.</summary>
    Public Timeout As Integer = 5000
    ''' <summary>When set, a flat image (no ridges to find a centre in) is refused.</summary>
    Public DetectCore As Boolean = False

    Public Sub New(ByVal folder As String)
        m_Folder = folder
    End Sub

    Public ReadOnly Property ImageFolder() As String
        Get
            Return m_Folder
        End Get
    End Property

    Public Sub ClearCaptureImageBuffer()
        m_Image = Nothing
    End Sub

    ''' <summary>Waits up to Timeout for an image file and takes it.</summary>
    Public Function CaptureSingleImage() As UFS_STATUS
        Dim waitUntil As DateTime = DateTime.Now.AddMilliseconds(Math.Max(0, Timeout))
        Do
            Dim found As String = OldestImage()
            If found IsNot Nothing Then
                Try
                    m_Image = File.ReadAllBytes(found)
                    Dim done As String = Path.Combine(m_Folder, "captured")
                    Directory.CreateDirectory(done)
                    Dim target As String = Path.Combine(done, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "_" & Path.GetFileName(found))
                    File.Move(found, target)
                    Return UFS_STATUS.UFS_OK
                Catch ex As IOException
                    ' Still being written: try again on the next round.
                End Try
            End If
            If DateTime.Now >= waitUntil Then Return UFS_STATUS.UFS_ERR_TIMEOUT
            Threading.Thread.Sleep(50)
        Loop
    End Function

    Private Function OldestImage() As String
        Dim oldest As FileInfo = Nothing
        For Each f As FileInfo In New DirectoryInfo(m_Folder).GetFiles()
            Select Case f.Extension.ToLowerInvariant()
                Case ".bmp", ".png", ".jpg", ".jpeg", ".gif"
                    If oldest Is Nothing OrElse f.LastWriteTimeUtc < oldest.LastWriteTimeUtc Then oldest = f
            End Select
        Next
        If oldest Is Nothing Then Return Nothing
        Return oldest.FullName
    End Function

    ''' <summary>The last captured image as a bitmap, for showing it.</summary>
    Public Function GetCaptureImageBuffer(ByRef bitmap As Bitmap, ByRef resolution As Integer) As UFS_STATUS
        If m_Image Is Nothing Then Return UFS_STATUS.UFS_ERR_NO_IMAGE
        Try
            bitmap = New Bitmap(New MemoryStream(m_Image))
            resolution = 500
            Return UFS_STATUS.UFS_OK
        Catch ex As ArgumentException
            Return UFS_STATUS.UFS_ERR_NOT_AN_IMAGE
        End Try
    End Function

    ''' <summary>
    ''' Fills Template with the 256-byte template of the captured image (the array grows when it is
    ''' too small) and sets TemplateSize; EnrollQuality is the image contrast, 0 to 100.
    ''' </summary>
    Public Function Extract(ByRef Template() As Byte, ByRef TemplateSize As Integer, ByRef EnrollQuality As Integer) As UFS_STATUS
        TemplateSize = 0
        EnrollQuality = 0
        If m_Image Is Nothing Then Return UFS_STATUS.UFS_ERR_NO_IMAGE
        Dim grey(TEMPLATE_SIZE - 1) As Byte
        Try
            Using source As New Bitmap(New MemoryStream(m_Image)), small As New Bitmap(source, TEMPLATE_SIDE, TEMPLATE_SIDE)
                For y As Integer = 0 To TEMPLATE_SIDE - 1
                    For x As Integer = 0 To TEMPLATE_SIDE - 1
                        Dim c As Color = small.GetPixel(x, y)
                        grey(y * TEMPLATE_SIDE + x) = CByte((CInt(c.R) * 30 + CInt(c.G) * 59 + CInt(c.B) * 11) \ 100)
                    Next
                Next
            End Using
        Catch ex As ArgumentException
            Return UFS_STATUS.UFS_ERR_NOT_AN_IMAGE
        End Try
        Dim low As Integer = 255, high As Integer = 0
        For Each g As Byte In grey
            low = Math.Min(low, g)
            high = Math.Max(high, g)
        Next
        EnrollQuality = (high - low) * 100 \ 255
        If DetectCore AndAlso EnrollQuality < 10 Then Return UFS_STATUS.UFS_ERR_CORE_NOT_DETECTED
        If Template Is Nothing OrElse Template.Length < TEMPLATE_SIZE Then ReDim Template(TEMPLATE_SIZE - 1)
        Array.Copy(grey, Template, TEMPLATE_SIZE)
        TemplateSize = TEMPLATE_SIZE
        Return UFS_STATUS.UFS_OK
    End Function

    Public Shared Function GetErrorString(ByVal res As UFS_STATUS, ByRef errorString As String) As UFS_STATUS
        Select Case res
            Case UFS_STATUS.UFS_OK : errorString = "OK"
            Case UFS_STATUS.UFS_ERR_NOT_INITIALIZED : errorString = "Scanner manager not initialized"
            Case UFS_STATUS.UFS_ERR_NO_SCANNER : errorString = "No scanner"
            Case UFS_STATUS.UFS_ERR_TIMEOUT : errorString = "Capture timeout"
            Case UFS_STATUS.UFS_ERR_NO_IMAGE : errorString = "No captured image"
            Case UFS_STATUS.UFS_ERR_NOT_AN_IMAGE : errorString = "Captured file is not an image"
            Case UFS_STATUS.UFS_ERR_CORE_NOT_DETECTED : errorString = "Core not detected"
            Case UFS_STATUS.UFS_ERR_INVALID_TEMPLATE : errorString = "Invalid template"
            Case Else : errorString = "Error " & CInt(res)
        End Select
        Return UFS_STATUS.UFS_OK
    End Function

End Class

''' <summary>Compares two templates.</summary>
Public Class UFMatcher

    ''' <summary>1 (loosest) to 7 (strictest).</summary>
    Public SecurityLevel As Integer = 4

    ''' <summary>
    ''' VerifySucceed is True when both templates hold the 256 template bytes (longer buffers are
    ''' cut to that) and their average difference per byte is at most 2 * (8 - SecurityLevel).
    ''' </summary>
    Public Function Verify(ByVal Template1() As Byte, ByVal Template1Size As Integer, ByVal Template2() As Byte, ByVal Template2Size As Integer, ByRef VerifySucceed As Boolean) As UFS_STATUS
        VerifySucceed = False
        Dim n As Integer = UFScanner.TEMPLATE_SIZE
        If Template1 Is Nothing OrElse Template2 Is Nothing OrElse Template1Size < n OrElse Template2Size < n _
            OrElse Template1.Length < n OrElse Template2.Length < n Then Return UFS_STATUS.UFS_ERR_INVALID_TEMPLATE
        Dim total As Integer = 0
        For i As Integer = 0 To n - 1
            total += Math.Abs(CInt(Template1(i)) - CInt(Template2(i)))
        Next
        Dim level As Integer = Math.Min(7, Math.Max(1, SecurityLevel))
        VerifySucceed = total <= 2 * (8 - level) * n
        Return UFS_STATUS.UFS_OK
    End Function

End Class

''' <summary>
''' The template database the scanner software opens. The programs keep their templates in their
''' own tables, so this only checks and remembers the data source it was given.
''' </summary>
Public Class UFDatabase

    Private m_DataSource As String = Nothing

    Public Function Open(ByVal connection As String, ByVal userID As String, ByVal password As String) As UFD_STATUS
        m_DataSource = Nothing
        For Each part As String In If(connection, "").Split(";"c)
            Dim kv() As String = part.Split(New Char() {"="c}, 2)
            If kv.Length = 2 AndAlso kv(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) AndAlso kv(1).Trim().Length > 0 Then
                m_DataSource = kv(1).Trim()
            End If
        Next
        If m_DataSource Is Nothing Then Return UFD_STATUS.UFD_ERR_INVALID_CONNECTION
        Return UFD_STATUS.UFD_OK
    End Function

    Public Function Close() As UFD_STATUS
        If m_DataSource Is Nothing Then Return UFD_STATUS.UFD_ERR_NOT_OPENED
        m_DataSource = Nothing
        Return UFD_STATUS.UFD_OK
    End Function

    Public Shared Function GetErrorString(ByVal res As UFD_STATUS, ByRef errorString As String) As UFD_STATUS
        Select Case res
            Case UFD_STATUS.UFD_OK : errorString = "OK"
            Case UFD_STATUS.UFD_ERR_INVALID_CONNECTION : errorString = "Invalid connection string (no Data Source)"
            Case UFD_STATUS.UFD_ERR_NOT_OPENED : errorString = "Database not opened"
            Case Else : errorString = "Error " & CInt(res)
        End Select
        Return UFD_STATUS.UFD_OK
    End Function

End Class
