' Stand-in for the Internet Explorer ActiveX control (AxSHDocVw.AxWebBrowser).
' Velsaza places it on frmAutoCredit and never drives it, so it is a plain control that keeps the
' designer's OcxState and does nothing else.
Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>The designer's saved ActiveX state: accepted and ignored.</summary>
        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
