Public Class frmAutoUpdater2

    Dim dsInfo As New DataSet("UpdateList")
    Dim gt As Threading.Thread

    Dim intAutoStartCount As Integer = 10
    Dim DownloadPath As String = ""

    Private Sub frmPMILoader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            '실행파일 디렉토리
            Dim strPath As String = Application.StartupPath

            If DBCONN.RESTORE_MODE = True Then
                If IO.File.Exists(strPath & "\Velsaza.exe") = True AndAlso (IO.File.GetAttributes(strPath & "\Velsaza.exe") And IO.FileAttributes.ReadOnly) <> IO.FileAttributes.ReadOnly Then
                    IO.File.Delete(strPath & "\Velsaza.exe")
                End If

                If IO.File.Exists(strPath & "\IxteTix.exe") = True AndAlso (IO.File.GetAttributes(strPath & "\IxteTix.exe") And IO.FileAttributes.ReadOnly) <> IO.FileAttributes.ReadOnly Then
                    IO.File.Delete(strPath & "\IxteTix.exe")
                End If

                If IO.File.Exists(strPath & "\VelsazaCID.exe") = True AndAlso (IO.File.GetAttributes(strPath & "\VelsazaCID.exe") And IO.FileAttributes.ReadOnly) <> IO.FileAttributes.ReadOnly Then
                    IO.File.Delete(strPath & "\VelsazaCID.exe")
                End If
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try

        Dim blnResult As Boolean = False
        Try
            blnResult = fnInitUpdateList()
            If blnResult = True Then
                lblMent.Text = "업데이트 목록을 초기화하였습니다."

                Timer1.Start()
            Else
                lblMent.Text = "업데이트 목록 초기화에 실패하였습니다."
                EndUpdateProcess()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub frmAutoUpdater_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Refresh()
    End Sub

    Private Function fnInitUpdateList() As Boolean
        Dim blnResult As Boolean = False
        Dim strName As String = ""
        Dim strType As String = ""
        Dim strSize As String = ""
        Dim strPath As String = ""
        Dim strVersion As String = ""
        Dim strDate As String = ""

        Try
            dsInfo.Reset()
            dsInfo.ReadXml(DBCONN.PROJECT_XML_ADDRESS)
            DownloadPath = dsInfo.Tables("UpdateConfig").Rows(0).Item("DownloadPath").ToString

            For Each row As DataRow In dsInfo.Tables("UpdateList").Rows
                If CBool(row.Item("EnableTF")) Then
                    strName = row.Item("ObjectName").ToString
                    strType = row.Item("ObjectType").ToString
                    strSize = row.Item("ObjectSize").ToString
                    strPath = row.Item("Location").ToString
                    strVersion = row.Item("Version").ToString
                    strDate = row.Item("MakeDate").ToString

                    If strType = "F" Then
                        InitFolder(strPath, strName)
                    Else
                        InitFile(strPath, strName, strType, strSize, strVersion, strDate)
                    End If
                End If
            Next

            blnResult = True
        Catch ex As Exception
            blnResult = False
            ErrorReports(Me.Text, ex)
        End Try

        Return blnResult
    End Function

    Private Sub InitFolder(ByVal strPath As String, ByVal strName As String)
        Try
            If IO.Directory.Exists(strPath & strName) = False Then
                IO.Directory.CreateDirectory(strPath & strName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub InitFile(ByVal strPath, ByVal strName, ByVal strType, ByVal strSize, ByVal strVersion, ByVal strDate)
        Dim strFileVersion As String = ""
        Dim dtFileCreateDate As Date = Now
        Try
            Dim objFile As New System.IO.FileInfo(Application.StartupPath & "\" & strPath & "\" & strName)

            If IsPathInside(Application.StartupPath, objFile.FullName) = False Then
                Return
            End If

            If objFile.Exists = False Then
                WriteList(strPath, strVersion, strName, strSize)
                Return
            ElseIf (objFile.Attributes And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                objFile.Attributes = IO.FileAttributes.Normal
            End If

            strFileVersion = FileVersionInfo.GetVersionInfo(objFile.FullName).FileVersion
            dtFileCreateDate = objFile.LastWriteTime

            '파일 버전이 틀리면 대상 추가-----------------------------------------------------------------------------------------------------
            If IsNewerVersion(strVersion, strFileVersion) And (strType = "exe" Or strType = "dll") Then
                WriteList(strPath, strVersion, strName, strSize)
            ElseIf (strDate > dtFileCreateDate) And strType <> "exe" And strType <> "dll" Then
                WriteList(strPath, strVersion, strName, strSize)
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub WriteList(ByVal strPath, ByVal strVersion, ByVal strName, ByVal strSize)
        Try
            Dim itmFile As ListViewItem
            itmFile = Me.lvUpdateFiles.Items.Add(strName, 0)
            itmFile.SubItems.Add(strVersion)
            itmFile.SubItems.Add(strPath)
            itmFile.SubItems.Add(FormatComma(strSize) & "KB")
            itmFile = Nothing

            pgbAll.Maximum += strSize
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbUpdateStart()
        lblAutoStartMent.Visible = False
        btnUpdateStart.Enabled = False
        btnExit.Enabled = False
        Timer1.Enabled = False

        SmartUpdate()
    End Sub

    Private Sub SmartUpdate()
        gt = New Threading.Thread(AddressOf SmartUpdateStart)
        gt.Name = "SmartUpdateStart"
        gt.IsBackground = True
        gt.Start()
    End Sub

    Private Sub SmartUpdateStart()
        Dim strFileName As String = ""
        Dim strFolderName As String = ""
        Dim intCount As Integer = 0
        Dim intFileSize As Integer = 0

        Try
            lblMent.Text = "업데이트 준비중입니다."
            ' This runs on gt: Timer_Display is started and stopped on the form's thread, whose message loop raises its Tick.
            Me.Invoke(New MethodInvoker(AddressOf Timer_Display.Start))

            Dim itmCurFile As ListViewItem
            For Each itmCurFile In Me.lvUpdateFiles.Items
                intCount += 1
                itmCurFile.ImageIndex = 1
                itmCurFile.Font = New Font("굴림", 9, FontStyle.Bold)

                strFileName = itmCurFile.SubItems(0).Text
                strFolderName = itmCurFile.SubItems(2).Text
                intFileSize = itmCurFile.SubItems(3).Text.ToString.Replace("KB", "").ToString

                '파일 다운로드
                lblMent.Text = strFileName & "을(를) 다운로드 중입니다. (" & intCount & "/" & lvUpdateFiles.Items.Count & ")"
                lblFileSize.Text = "0"
                pgbFile.Value = 0
                pgbFile.Maximum = intFileSize
                If fnDownLoad(DownloadPath, strFileName) <> 0 Then Continue For

                '파일 이동
                sbFileMove(strFolderName, strFileName)

                itmCurFile.ImageIndex = 2
                itmCurFile.Font = New Font("굴림", 9)

                System.Threading.Thread.Sleep(500)
            Next

            Me.Invoke(New MethodInvoker(AddressOf Timer_Display.Stop))
            pgbFile.Refresh()
            pgbAll.Refresh()
            lblMent.Text = "업데이트가 완료되었습니다."

            EndUpdateProcess()
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub sbFileMove(ByVal strPath As String, ByVal strName As String)
        Dim strDownLoadPath As String = Application.StartupPath & "\Update\"
        Dim strFilePath As String = Application.StartupPath & "\" & strPath & "\"
        Dim strProcName As String = ""

        Try
            lblMent.Text = "업데이트 파일 적용 중입니다."

            strProcName = strName.Split(".")(0)

            '프로세스가 실행 중이면 종료.
            If Process.GetProcessesByName(strProcName).Length > 0 And Not (strProcName.ToUpper = "AUTOUPDATER") Then
                Dim intCount As Integer = 0

                Dim PROC As Process() = Process.GetProcessesByName(strProcName)
                If PROC.Length > 0 Then
                    PROC(0).Kill()
                    PROC(0).WaitForExit(5000)

                    While (PROC(0).HasExited = False And intCount < 5)
                        System.Threading.Thread.Sleep(500)
                        intCount += 1
                    End While
                End If
            End If

            If strName.ToUpper <> "AUTOUPDATER.EXE" _
                AndAlso IsPathInside(strDownLoadPath, strDownLoadPath & strName) _
                AndAlso IsPathInside(Application.StartupPath, strFilePath & strName) Then
                If IO.File.Exists(strDownLoadPath & strName) Then
                    If IO.File.Exists(strFilePath & strName) Then
                        IO.File.Delete(strFilePath & strName)
                    End If

                    IO.File.Move(strDownLoadPath & strName, strFilePath & strName)
                End If
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Function IsPathInside(ByVal strBase As String, ByVal strTarget As String) As Boolean
        Dim strBaseFull As String = IO.Path.GetFullPath(strBase).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        Dim strTargetFull As String = IO.Path.GetFullPath(strTarget)
        Return strTargetFull.StartsWith(strBaseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Function IsNewerVersion(ByVal strNew As String, ByVal strOld As String) As Boolean
        Dim verNew As Version = Nothing
        Dim verOld As Version = Nothing
        If Version.TryParse(strNew, verNew) AndAlso Version.TryParse(strOld, verOld) Then
            Return verNew > verOld
        End If
        Return strNew > strOld
    End Function

    Private Sub EndUpdateProcess()
        Try
            If DBCONN.LAST_PROCESS.Length > 0 Then
                System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, DBCONN.LAST_PROCESS), "-A")
            End If
        Catch ex As Exception
            MsgBox(DBCONN.PROJECT_NAME & " 실행을 할 수 없습니다." & vbCrLf & "확인 후 다시 시작하여 주세요.", MsgBoxStyle.Exclamation)
        End Try

        End
    End Sub

    Private Sub btnUpdateStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateStart.Click
        Me.sbUpdateStart()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        EndUpdateProcess()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            intAutoStartCount -= 1

            If intAutoStartCount = 0 Then
                Me.sbUpdateStart()
            Else
                Me.lblAutoStartMent.Text = "*" & intAutoStartCount & "초 후 자동으로 업데이트가 시작됩니다."
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub Timer_Display_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Display.Tick
        Try
            Dim intFileSize As Integer = fnGetFileSize()
            Dim intAllFileSize As Integer = fnGetAllFileSize()

            lblFileSize.Text = FormatComma(intFileSize)
            lblAllSize.Text = FormatComma(intAllFileSize)

            If intFileSize <= pgbFile.Maximum Then
                pgbFile.Value = intFileSize
            Else
                pgbFile.Value = pgbFile.Maximum
            End If

            If intAllFileSize <= pgbAll.Maximum Then
                pgbAll.Value = intAllFileSize
            Else
                pgbAll.Value = pgbAll.Maximum
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub
End Class
