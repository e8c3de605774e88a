' Static helpers that each read one fact about a file from its path: name, extension, version,
' size in bytes or last-write time.
Imports System.IO
Imports System.Diagnostics

Public Class DF_FILE_INFO
    Public Shared Function fnFileName(ByVal strFile As String) As String
        ' Splits on backslash only, so "C:\a\b.txt" gives "b.txt" and a path without one comes
        ' back whole.
        Dim strReturn As String = strFile.Split("\")(strFile.Split("\").Length - 1)
        Return strReturn
    End Function

    Public Shared Function fnFileType(ByVal strFile As String) As String
        Dim strReturn As String = ""

        If strFile.Split(".").Length > 1 Then
            ' Takes the text after the last dot, without it: "a.tar.gz" gives "gz".
            strReturn = strFile.Split(".")(strFile.Split(".").Length - 1)
        Else
            strReturn = ""
        End If

        Return strReturn
    End Function

    Public Shared Function fnFileVersion(ByVal strFile As String) As String
        Dim fvi As FileVersionInfo
        Dim strReturn As String = ""
        fvi = FileVersionInfo.GetVersionInfo(strFile) '파일버전 값 저장
        strReturn = fvi.FileVersion
        Return strReturn
    End Function

    Public Shared Function fnFileSize(ByVal strFile As String) As Integer
        ' Counts bytes by reading the whole file into memory.
        Dim i As Integer = File.ReadAllBytes(strFile).Length
        Return i
    End Function

    Public Shared Function fnFileMakeDate(ByVal strFile As String) As Date
        Return IO.File.GetLastWriteTime(strFile)
    End Function
End Class
