''' <summary>
''' Starts the updater: it quits when another process with the same name is running, makes sure an
''' Update folder exists beside the executable, turns the -R and -AM switches into DBCONN settings,
''' then shows frmAutoUpdater2 modally. Errors from the folder step and the form go to ErrorReports.
''' </summary>
Module MAIN

    Sub Main(ByVal args As String())

        ' UBound above zero means at least two processes have this name, counting this one.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            End
        End If
        Application.EnableVisualStyles()
        Application.DoEvents()

        '업데이트된 파일을 보관하는 폴더가 없으면 생성.
        Try
            If System.IO.Directory.Exists(Application.StartupPath & "\Update") = False Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Update")
            End If
        Catch ex As Exception
            ErrorReports("MAIN", ex)
        End Try

        If args.Length > 0 Then
            For Each arg As String In args
                Select Case arg.ToUpper()
                    Case "-R"
                        DBCONN.RESTORE_MODE = True
                    Case "-AM"
                        DBCONN.LAST_PROCESS = "IxteTix.exe"
                End Select
            Next
        End If

        Try
            Dim updaterForm As New frmAutoUpdater2

            updaterForm.ShowDialog()
        Catch ex As Exception
            ErrorReports("MAIN", ex)
        End Try

    End Sub

End Module
