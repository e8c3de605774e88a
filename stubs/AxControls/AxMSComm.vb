' Stand-in for the serial-port ActiveX (AxMSCommLib.AxMSComm), written over System.IO.Ports.
' CommPort n opens the port named by the environment variable MSCOMM_PORT<n> if set, else COMn
' (on Linux /dev/ttyS<n-1>), at the control's default 9600 baud, 8N1. Received text is kept until Input reads it;
' while RThreshold > 0, each arrival raises OnComm with CommEvent = comEvReceive on the UI thread.
Imports System.IO.Ports

Namespace MSCommLib
    Public Enum CommEventConstants
        comEvSend = 1
        comEvReceive = 2
        comEvCTS = 3
        comEvDSR = 4
        comEvCD = 5
        comEvRing = 6
        comEvEOF = 7
    End Enum
End Namespace

Namespace AxMSCommLib
    Public Class AxMSComm
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event OnComm As EventHandler

        Private _port As SerialPort
        Private _buffer As New System.Text.StringBuilder
        Private ReadOnly _lock As New Object

        ''' <summary>The designer's saved ActiveX state: accepted and ignored.</summary>
        Public Property OcxState As AxHost.State
        Public Property CommPort As Short = 1
        Public Property RThreshold As Short = 0
        Public Property CommEvent As Short

        Public Property PortOpen As Boolean
            Get
                Return _port IsNot Nothing AndAlso _port.IsOpen
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    ' In this stub, opening a port that is already open is silently ignored; the
                    ' real control raises a port-already-open error.
                    If PortOpen Then Exit Property
                    _port = New SerialPort(PortName())
                    AddHandler _port.DataReceived, AddressOf Port_DataReceived
                    _port.Open()
                ElseIf _port IsNot Nothing Then
                    _port.Close()
                    _port = Nothing
                End If
            End Set
        End Property

        ''' <summary>Takes and clears what has arrived.</summary>
        Public ReadOnly Property Input As Object
            Get
                SyncLock _lock
                    Dim s As String = _buffer.ToString
                    _buffer.Length = 0
                    Return s
                End SyncLock
            End Get
        End Property

        ''' <summary>Bytes waiting; setting 0 drops them.</summary>
        Public Property InBufferCount As Short
            Get
                SyncLock _lock
                    Return CShort(_buffer.Length)
                End SyncLock
            End Get
            Set(ByVal value As Short)
                If value = 0 Then
                    SyncLock _lock
                        _buffer.Length = 0
                    End SyncLock
                End If
            End Set
        End Property

        Private Function PortName() As String
            Dim env As String = Environment.GetEnvironmentVariable("MSCOMM_PORT" & CommPort)
            If Not String.IsNullOrEmpty(env) Then Return env
            If System.IO.Path.DirectorySeparatorChar = "/"c Then Return "/dev/ttyS" & (CommPort - 1)
            Return "COM" & CommPort
        End Function

        Private Sub Port_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
            Dim p As SerialPort = _port
            If p Is Nothing Then Exit Sub
            SyncLock _lock
                _buffer.Append(p.ReadExisting())
            End SyncLock
            ' In this stub, any arrival raises OnComm, even a single character. The real control
            ' raises it only once RThreshold characters are waiting.
            If RThreshold > 0 AndAlso IsHandleCreated Then
                BeginInvoke(New MethodInvoker(AddressOf RaiseReceive))
            End If
        End Sub

        Private Sub RaiseReceive()
            If RThreshold <= 0 OrElse InBufferCount = 0 Then Exit Sub
            CommEvent = MSCommLib.CommEventConstants.comEvReceive
            RaiseEvent OnComm(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _port IsNot Nothing Then PortOpen = False
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
