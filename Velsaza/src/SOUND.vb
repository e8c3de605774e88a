''' <summary>
''' Wraps winmm.dll calls to play wave sounds and to count wave output devices, and holds HasSound,
''' a shared flag that any module may read or set.
''' </summary>
Module SOUND
    Public Declare Function waveOutGetNumDevs Lib "winmm.dll" () As Integer

    Public Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" _
   (ByVal lpszName As String, ByVal hModule As IntPtr, ByVal dwFlags As Integer) As Integer

    Public Const SND_APPLICATION As Integer = &H80
    Public Const SND_ASYNC As Integer = &H1
    Public Const SND_FILENAME As Integer = &H20000
    Public Const SND_NODEFAULT As Integer = &H2
    Public HasSound As Boolean

    Public Function IsSoundSupported() As Boolean
        ' Returns True only when winmm reports at least one wave output device, so zero devices
        ' gives False.
        If (waveOutGetNumDevs() > 0) Then IsSoundSupported = True Else IsSoundSupported = False
    End Function
End Module
