''' <summary>
''' Declares winmm.dll imports for PlaySound and device counting plus its flag constants;
''' IsSoundSupported returns True when waveOutGetNumDevs reports at least one output device and
''' otherwise falls through to the Boolean default, False.
''' </summary>
Module SOUND

    Public Const SND_APPLICATION As Integer = &H80
    Public Const SND_ASYNC As Integer = &H1
    Public Const SND_FILENAME As Integer = &H20000
    Public Const SND_NODEFAULT As Integer = &H2
    Public HasSound As Boolean

    Public Declare Function waveOutGetNumDevs Lib "winmm.dll" () As Integer

    Public Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, _
    ByVal hModule As IntPtr, ByVal dwFlags As Integer) As Integer

    Public Function IsSoundSupported() As Boolean
        '사용가능 체크 
        If waveOutGetNumDevs > 0 Then
            Return True
        End If
    End Function


End Module
