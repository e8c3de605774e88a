Imports System.Net
Imports System.IO
Imports System.Threading

Module COMMONFUNCTION

    '버퍼 사이즈 지정.
    Private Const BUFFERSIZE As Integer = 1024
    Private Const OFFSET As Integer = 0

    Private intReadByte As Integer = 0          '파일에서 읽은 값
    Private intFileSize As Integer = 0          '하나의 파일 사이즈(다운된 양)
    Private intAllFileSize As Integer = 0       '모든 다운된 파일 사이즈.
    Private lngFileBytes As Long = 0            '하나의 파일 다운된 바이트 수
    Private lngAllFileBytes As Long = 0         '모든 다운된 바이트 수

    Public Sub ErrorReports(ByVal sender As String, ByVal ex As Exception)
        MsgBox(sender & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
    End Sub

    Public Function fnDownLoad(ByVal DownFilePath As String, ByVal DownFileName As String) As Integer
        Dim downBuffer(1024) As Byte    '넘어온 정보를 담을 변수.
        Dim objStream As Stream         '인터넷상의 파일을 다운받기 위한 객체
        Dim objReq As WebRequest        '인터넷상의 파일을 받아오기 위한 객체.
        Dim objResp As WebResponse      '인터넷상의 파일을 담아오기 위한 객체.
        Dim objFile As FileStream       '실제 파일로 쓰기 위한 객체.
        Dim readCount As Integer        '실제 읽어온 정보 양.

        Try
            '저장할 경로가 Update 폴더 안에 있는지 확인한다.
            Dim updateDir As String = Path.GetFullPath(Application.StartupPath & "\Update\")
            Dim targetPath As String = Path.GetFullPath(Application.StartupPath & "\Update\" & DownFileName)
            If Not targetPath.StartsWith(updateDir, StringComparison.OrdinalIgnoreCase) OrElse targetPath.Length = updateDir.Length Then
                Throw New ArgumentException("Invalid file name: " & DownFileName, "DownFileName")
            End If

            '먼저 인터넷에서 파일을 받아온다.
            objReq = WebRequest.Create(DownFilePath & DownFileName)
            objResp = objReq.GetResponse()

            '받아온 파일을 스트림에 담는다.
            objStream = objResp.GetResponseStream()

            '실제 하드디스크에 쓰기위한 스트림을 만든다.
            objFile = New System.IO.FileStream(targetPath, FileMode.Create)

            '실제 다운된 용량 체크
            intFileSize = 0
            lngFileBytes = 0
            '인터넷에서 읽은 정보를 파일에 쓴다. 
            Do
                readCount = objStream.Read(downBuffer, OFFSET, BUFFERSIZE)
                objFile.Write(downBuffer, OFFSET, readCount)

                '하나의 파일 용량체크
                lngFileBytes = lngFileBytes + readCount
                intFileSize = CInt(lngFileBytes \ 1024)
                '전체 파일 용량체크
                lngAllFileBytes = lngAllFileBytes + readCount
                intAllFileSize = CInt(lngAllFileBytes \ 1024)
                Application.DoEvents()
            Loop While readCount <> 0

            objFile.Close()
            objStream.Close()
            objResp.Close()

            Thread.Sleep(50)
        Catch ex As Exception
            ErrorReports("mdCOMMONFUCTION::DownLoad", ex)
            fnDownLoad = -1
        Finally
            If objFile IsNot Nothing Then objFile.Close()
            If objStream IsNot Nothing Then objStream.Close()
            If objResp IsNot Nothing Then objResp.Close()
        End Try
    End Function


    Public Function fnGetFileSize()
        fnGetFileSize = intFileSize
    End Function

    Public Function fnGetAllFileSize()
        fnGetAllFileSize = intAllFileSize
    End Function

End Module
