''' <summary>
''' Attachment storage on the FTP server (the staff board's files, named "&lt;idx&gt;.AcaBoard" in a
''' folder per academy), through FtpConnection. Uploads raise eventComplite with 0 when the file
''' arrived and -404 when it did not; the progress bar, when given, follows the upload.
''' </summary>
Public Class ClsFileUpDown
    Public Enum FtpSelect
        AcademyBoard
    End Enum

    Public Event eventComplite(ByVal strLocalName As String, ByVal strDBName As String, ByVal intErrorCode As Integer)

    ''' <summary>
    ''' Created with the instance and reused by every call; each public method connects and
    ''' disconnects around its single operation.
    ''' </summary>
    Private WithEvents ftp As New FtpConnection
    Private pgb As ProgressBar

    ''' <summary>
    ''' The remote folder comes from VARS.ACADEMY_CODE as it is at construction, so a later change
    ''' needs a new instance.
    ''' </summary>
    Public Sub New(ByVal inFtpSelect As FtpSelect, ByVal inProgressBar As ProgressBar)
        pgb = inProgressBar
        ftp.Hostname = "www.velsaza.example"
        ftp.Port = 5601
        ftp.Username = "uploaduser"
        ftp.Passive = True
        Select Case inFtpSelect
            Case FtpSelect.AcademyBoard
                ftp.WorkDir = "/AcademyBoard/" & VARS.ACADEMY_CODE
        End Select
    End Sub

    Public Function fnfileUpLoad(ByVal strLocalName As String, ByVal strDBName As String) As Boolean
        Dim ok As Boolean = False
        ftp.Connect()
        ' A failed first connect is taken to mean the folder is missing: it is created, one level
        ' only, and the connect is retried once.
        If Not ftp.IsConnected Then
            ftp.MakeWorkDir()
            ftp.Connect()
        End If
        If ftp.IsConnected Then ok = ftp.UploadFile(strLocalName, strDBName)
        ftp.Disconnect()
        ' Filling the bar on success covers the last steps, since progress events arrive only at
        ' ten-percent marks.
        If pgb IsNot Nothing AndAlso ok Then pgb.Value = pgb.Maximum
        RaiseEvent eventComplite(strLocalName, strDBName, IIf(ok, 0, -404))
        Return ok
    End Function

    Public Function fnfileDownLoad(ByVal strDBName As String, ByVal strLocalName As String) As Boolean
        Dim ok As Boolean = False
        ftp.Connect()
        If ftp.IsConnected Then ok = ftp.DownloadFile(strDBName, strLocalName)
        ftp.Disconnect()
        Return ok
    End Function

    Public Function fnfileDelete(ByVal strDBName As String) As Boolean
        Dim ok As Boolean = False
        ftp.Connect()
        If ftp.IsConnected Then ok = ftp.DeleteFile(strDBName)
        ftp.Disconnect()
        Return ok
    End Function

    Private Sub ftp_pgbRefresh(ByVal intPercent As Integer) Handles ftp.pgbRefresh
        If pgb Is Nothing Then Exit Sub
        ' Maps the percent into the bar's range and clamps it; for Minimum 0, Maximum 200 and 50
        ' percent, the value is 100.
        pgb.Value = Math.Max(pgb.Minimum, Math.Min(pgb.Maximum, pgb.Minimum + (pgb.Maximum - pgb.Minimum) * intPercent \ 100))
        pgb.Refresh()
    End Sub
End Class
