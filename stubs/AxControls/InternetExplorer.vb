' Stand-in for Internet Explorer's automation object, made by CreateObject("InternetExplorer.Application").
' There is no browser here: Navigate2 records the address it was sent to (LastAddress, and the
' environment's log file IE_LOG if set, one address a line) and Visible is kept.
Imports System.Runtime.InteropServices

Namespace InternetExplorer
    <ProgId("InternetExplorer.Application")> _
    Public Class Application
        Public Shared LastAddress As String = ""

        Public Property Visible As Boolean

        Public Sub Navigate2(ByVal URL As Object)
            LastAddress = CStr(URL)
            Dim log As String = Environment.GetEnvironmentVariable("IE_LOG")
            If Not String.IsNullOrEmpty(log) Then System.IO.File.AppendAllText(log, LastAddress & vbLf)
        End Sub
    End Class
End Namespace
