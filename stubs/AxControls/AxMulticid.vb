' Stand-in for the caller-ID box's dialer ActiveX (AxMULTICIDLib.AxMulticid).
' There is no dialer device here: GetDialerType reports one dialer on line 0, phoneCall records the
' dialled number (LastNumber, Dialled) and answers 2, the "ringing" result the callers wait for.
' DialReady (the handset being lifted on the real box) is raised once, 3 seconds after the window
' holding the dialer is shown: the user has that long to pick the number, as before lifting a handset.
Namespace AxMULTICIDLib
    Public Class AxMulticid
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event DialReady As EventHandler

        ''' <summary>The designer's saved ActiveX state: accepted and ignored.</summary>
        Public Property OcxState As AxHost.State

        ''' <summary>The numbers dialled so far, oldest first.</summary>
        Public ReadOnly Dialled As New System.Collections.Generic.List(Of String)

        Public ReadOnly Property LastNumber As String
            Get
                If Dialled.Count = 0 Then Return ""
                Return Dialled(Dialled.Count - 1)
            End Get
        End Property

        Private WithEvents Handset As New Timer

        Public Sub New()
            Handset.Interval = 3000
            Handset.Enabled = True
        End Sub

        Private Sub Handset_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Handset.Tick
            If FindForm() Is Nothing OrElse Not FindForm().Visible Then Exit Sub
            Handset.Stop()
            RaiseEvent DialReady(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Handset.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Function GetDialerType(ByVal BlockNum As Short) As Short
            If BlockNum = 0 Then Return 1
            Return 0
        End Function

        Public Function phoneCall(ByVal strPhoneNum As String) As Short
            Dialled.Add(strPhoneNum)
            Return 2
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
