Imports System
Imports System.Threading
Imports System.Runtime.InteropServices ' <-- Interop 서비스가 사용되는 클래스의 참조


Public Module DF_SOUND

#Region " Interop WinMM.dll"

    ' - winmm.dll :  All versions of Microsoft Windows. Windows 98:  Requires Microsoft Windows 98 Second Edition or later.
    ' - WaveOutGetDevCaps : All versions of Microsoft Windows. Windows 98:  Requires Microsoft Windows 98 Second Edition or later.
    ' - waveOutGetNumDevs : All versions of Microsoft Windows. Windows 98:  Requires Microsoft Windows 98 Second Edition or later.
    ' - sndPlaySoundA     : Declaration managed as Sndplaysound   , hence using Sndplaysound.
    ' - Acceptable character set 
    ' - Ansi

    <DllImport("winmm.dll", _
        EntryPoint:="waveOutGetNumDevs", _
        CharSet:=CharSet.Ansi, _
        SetLastError:=True, _
        ExactSpelling:=True)> _
    Private Function waveOutGetNumDevs() As Integer
    End Function

    ' [MarshalAs(UnmanagedType.VBByRefStr)] - Can be used to access method fnArgument of type string.
    <DllImport("winmm.dll", _
        EntryPoint:="sndPlaySoundA", _
        CharSet:=CharSet.Ansi, _
        SetLastError:=True, _
        ExactSpelling:=True)> _
    Private Function PlaySound(<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszName As String _
                               , ByVal dwFlags As Integer) As Integer
    End Function

#End Region

#Region " DLL Constants"
    Private Const SND_APPLICATION As Integer = 128
    Private Const SND_ASYNC As Integer = 1
    Private Const SND_NOSTOP As Integer = 16
    Private Const SND_FILENAME As Integer = 131072 ' &H20000
    Private Const SND_NODEFAULT As Integer = 2
#End Region

#Region "Variables"
    ''' <summary>
    ''' These fields belong to the module, so every caller in the process shares one playback state.
    ''' </summary>
    Private HasSound As Boolean = False
    Private PlayStatus As Boolean = False
    Private CurrentFileName As String = ""
    Private intRepeatCount As Integer = 1
    Private ReadOnly PlayLock As New Object

#End Region

#Region "End Event"
    Public Event PlayerStop()
#End Region


    Private Function IsSoundSupported() As Boolean
        ' Zero waveOut devices means the machine cannot play sound.
        If (waveOutGetNumDevs > 0) Then Return True
        Return False
    End Function


    '파라메타로 오디오 파일을 재생
    Public Sub PlayEffect(ByVal FileName As String)
        fnPlayEffect(FileName, 1)
    End Sub
    Public Sub fnPlayEffect(ByVal FileName As String)
        fnPlayEffect(FileName, 1)
    End Sub
    Public Sub fnPlayEffect(ByVal FileName As String, ByVal inRepeatCount As Integer)
        Dim soundThread As Thread

        Try
            If System.IO.File.Exists(FileName) = False Then
                Exit Sub
            End If
            If IsSoundSupported() = False Then
                Exit Sub
            End If

            soundThread = New Thread(AddressOf SoundOut)
            ' As a background thread, it does not keep the process alive while playing.
            soundThread.IsBackground = True
            soundThread.Name = "Effect"
            ' While a sound is playing, a new request is dropped and the fields are left as they are.
            SyncLock PlayLock
                If PlayStatus = False Then
                    CurrentFileName = FileName
                    intRepeatCount = inRepeatCount
                    PlayStatus = True
                    soundThread.Start()
                End If
            End SyncLock

        Catch ex As Exception

        End Try


    End Sub

    '오디오 재생 정저
    Public Sub StopEffect()
        Try
            If PlayStatus = True Then
                PlayStatus = False
                Dim str As String = Nothing
                PlaySound(str, 0)
            End If
            ' PlayerStop is raised even when nothing was playing.
            RaiseEvent PlayerStop()


        Catch ex As Exception

        End Try
    End Sub

    '오디오 파일 실행 루틴
    ' - 16비트, 8비트, 11.025kHz,22.05kHz, 44.1kHz
    Private Sub SoundOut()
        Dim intIndex As Integer

        Try
            If IsSoundSupported() = True Then
                PlayStatus = True
                ' A repeat count below 1 plays nothing but still raises PlayerStop.
                For intIndex = 1 To intRepeatCount
                    If PlayStatus = False Then Exit For

                    ' Without SND_ASYNC, each call blocks until the file ends, so repeats play
                    ' back to back. SND_NODEFAULT stops the system default sound from playing in
                    ' its place.
                    PlaySound(CurrentFileName, SND_FILENAME Or SND_NODEFAULT)

                Next
            Else
                Beep()
                Beep()
            End If

            ' This event fires on the background thread, so Windows Forms handlers must marshal to
            ' the UI thread.
            RaiseEvent PlayerStop()
            PlayStatus = False

        Catch ex As Exception

        End Try
    End Sub
End Module
