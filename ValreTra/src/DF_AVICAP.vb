' Declares Win32 imports and thin wrappers for driving a video capture window through its
' messages. A caller gets a window handle from capCreateCaptureWindowA, passes it as lwnd to
' capDriverConnect with a driver index, then uses the preview, scale, copy and dialog wrappers on
' that handle. Each wrapper sends one WM_CAP_* message through SendMessage and returns True when
' the reply is nonzero.
Option Strict Off
Option Explicit On
Public Class DF_AVICAP
    Public Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Short, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' The S suffix makes &amp;H400 a Short literal, widened to Long; it equals 1024, so
    ''' WM_CAP_DRIVER_CONNECT is 1034 and WM_CAP_SET_PREVIEW is 1074.
    ''' </summary>
    Public Const WM_USER As Long = &H400S
    Public Const WM_CAP_START As Long = WM_USER
    Public Const WM_CAP_DRIVER_CONNECT As Long = WM_CAP_START + 10
    Public Const WM_CAP_DRIVER_DISCONNECT As Long = WM_CAP_START + 11
    Public Const WM_CAP_EDIT_COPY As Long = WM_CAP_START + 30
    Public Const WM_CAP_SET_PREVIEW As Long = WM_CAP_START + 50
    Public Const WM_CAP_SET_PREVIEWRATE As Long = WM_CAP_START + 52
    Public Const WM_CAP_SET_SCALE As Long = WM_CAP_START + 53
    Public Const WM_CAP_DLG_VIDEODISPLAY As Long = WM_CAP_START + 43
    Public Const WM_CAP_DLG_VIDEOSOURCE As Long = WM_CAP_START + 42

    Public Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    ''' <summary>
    ''' Fills the caller's preallocated name and version buffers, whose sizes go in cbName and
    ''' cbVer, for the driver at index wDriver.
    ''' </summary>
    Public Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

    Public Shared Function capDriverConnect(ByVal lwnd As Integer, ByVal i As Short) As Boolean
        ' The driver index i travels as wParam; a zero reply becomes False.
        capDriverConnect = SendMessage(lwnd, WM_CAP_DRIVER_CONNECT, i, 0) <> 0
    End Function

    Public Shared Function capDriverDisconnect(ByVal lwnd As Integer) As Boolean
        capDriverDisconnect = SendMessage(lwnd, WM_CAP_DRIVER_DISCONNECT, 0, 0) <> 0
    End Function

    Public Shared Function capEditCopy(ByVal lwnd As Integer) As Boolean
        capEditCopy = SendMessage(lwnd, WM_CAP_EDIT_COPY, 0, 0) <> 0
    End Function

    Public Shared Function capPreview(ByVal lwnd As Integer, ByVal f As Boolean) As Boolean
        ' Under Option Strict Off the Boolean f is converted to the Short wParam, so True goes out
        ' as -1 and False as 0.
        capPreview = SendMessage(lwnd, WM_CAP_SET_PREVIEW, f, 0) <> 0
    End Function

    Public Shared Function capPreviewRate(ByVal lwnd As Integer, ByVal wMS As Short) As Boolean
        ' wMS is the preview interval in milliseconds; 66 gives about fifteen frames a second.
        capPreviewRate = SendMessage(lwnd, WM_CAP_SET_PREVIEWRATE, wMS, 0) <> 0
    End Function

    Public Shared Function capPreviewScale(ByVal lwnd As Integer, ByVal f As Boolean) As Boolean
        capPreviewScale = SendMessage(lwnd, WM_CAP_SET_SCALE, f, 0) <> 0
    End Function

    Public Shared Function capDlgVideoDisplay(ByVal lwnd As Integer) As Boolean
        capDlgVideoDisplay = SendMessage(lwnd, WM_CAP_DLG_VIDEODISPLAY, 0, 0) <> 0
    End Function

    Public Shared Function capDlgVideoSource(ByVal lwnd As Integer) As Boolean
        capDlgVideoSource = SendMessage(lwnd, WM_CAP_DLG_VIDEOSOURCE, 0, 0) <> 0
    End Function

    ''' <summary>
    ''' Fields follow the order of the native capability record so marshalling lays them out
    ''' correctly; each is a 32-bit Integer.
    ''' </summary>
    Structure CAPDRIVERCAPS
        Public wDeviceIndex As Integer
        Public fHasOverlay As Integer
        Public fHasDlgVideoSource As Integer
        Public fHasDlgVideoFormat As Integer
        Public fHasDlgVideoDisplay As Integer
        Public fCaptureInitialized As Integer
        Public fDriverSuppliesPalettes As Integer
        Public hVideoIn As Integer
        Public hVideoOut As Integer
        Public hVideoExtIn As Integer
        Public hVideoExtOut As Integer
    End Structure
End Class
