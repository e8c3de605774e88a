Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Shared helpers for logging logins and errors to the database, converting dates to the lunar
''' calendar and loading member photos; ErrorReports is the sink that other modules call when an
''' operation fails.
''' </summary>
Module COMMONFUNCTION

    '접속기록 저장
    Public Sub WritingSystemLog(ByVal _admincode As String, ByVal _id As String, ByVal _ip As String)
        ' The connection is built before the Admin check, so an "Admin" login returns without
        ' opening it and nothing is logged.
        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand = cn.CreateCommand()
        Dim _cpu As String = ""
        Dim _computername As String = ""
        Dim _os As String = ""
        Dim _memory As String = ""

        '관리자라면 기록에서 제외시킴
        If _id = "Admin" Then Exit Sub

        Try
            ' Reads the first processor's name string; a missing key or value leaves the CPU as
            ' "".
            Dim cpuKey As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
            If cpuKey IsNot Nothing Then _cpu = cpuKey.GetValue("ProcessorNameString", "").ToString
            _computername = SystemInformation.ComputerName.Trim
            _os = Environment.OSVersion.ToString.Trim
            ' WorkingSet is this process's memory in bytes, not the machine's installed memory.
            _memory = Environment.WorkingSet().ToString
        Catch ex As Exception
            ' A failure here is reported, but the log row is still written with whatever values
            ' were gathered.
            ErrorReports("WritingSystemLog:GetInformation", ex.Message, ex.StackTrace)
        End Try

        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_SET_SYSLOG"
            With cmd.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = _admincode
                .Add("@LoginUserID", SqlDbType.VarChar).Value = _id
                .Add("@LoginProgram", SqlDbType.VarChar).Value = Application.ProductName
                .Add("@LoginVersion", SqlDbType.VarChar).Value = Application.ProductVersion
                .Add("@ComputerIP", SqlDbType.VarChar).Value = _ip
                .Add("@ComputerName", SqlDbType.VarChar).Value = _computername
                .Add("@ComputerDomainName", SqlDbType.VarChar).Value = ""
                .Add("@ComputerOSVersion", SqlDbType.VarChar).Value = _os
                .Add("@ComputerCPU", SqlDbType.VarChar).Value = _cpu.Trim
                .Add("@ComputerMemory", SqlDbType.VarChar).Value = _memory
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("WritingSystemLog:ExecuteQuery", ex.Message, ex.StackTrace)
        Finally
            cn.Close()
        End Try
    End Sub

    '에러 및 실행기록처리
    Public Sub ErrorReports(ByVal sender As String, ByVal message As String, ByVal trace As String)
        '디버깅 모드이거나 시스템관리자 모드일 경우
        If VARS.LOGIN_USER_ID = "Admin" Or CBool(DBCONN.rk.GetValue("IsDeveloper", False)) = True Then
            ' For the "Admin" login, or on a machine with IsDeveloper set, the report is shown in
            ' a box for copying instead of being stored; the time uses the 12-hour "hh:mm" form.
            MsgBox("Ctrl + C 하세요" & vbCrLf & "(" & Now.ToString("hh:mm") & ")" & vbCrLf & sender & vbCrLf & message & vbCrLf & trace, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand = cn.CreateCommand()
        ' A report that cannot be saved is dropped, so an unreachable database cannot loop here.
        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_SET_ERROR_REPORT"
            With cmd.Parameters
                .Clear()
                .Add("@AcaName", SqlDbType.VarChar).Value = VARS.ACADEMY_NAME
                .Add("@Sender", SqlDbType.VarChar).Value = sender
                .Add("@Message", SqlDbType.Text).Value = message
                .Add("@Trace", SqlDbType.Text).Value = trace
                .Add("@Reporter", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@Version", SqlDbType.VarChar).Value = Application.ProductName & " " & Application.ProductVersion
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Sub

    '양력 -> 음력 (yyyy-MM-dd)
    Public Function sol2lun(ByVal yy As Integer, ByVal mm As Integer, ByVal dd As Integer) As String
        ' A calendar object is created for each call and disposed when the result is returned.
        Using cal As New ValreTra.NControlCalendar
            Return cal.sol2lun(yy, mm, dd)
        End Using
    End Function

    '학생 사진 : photo\<학생번호>.jpg
    Public Function ReturnMemberPhoto(ByVal code As String) As Image
        Try
            Dim path As String = Application.StartupPath & "\photo\" & code & ".jpg"
            ' A missing photo returns Nothing without a report.
            If Not File.Exists(path) Then Return Nothing
            ' Read through a copy so the file stays free to be replaced while the photo shows.
            Return Image.FromStream(New MemoryStream(File.ReadAllBytes(path)))
        Catch ex As Exception
            ' Read or decode errors are reported and also give Nothing, so callers get the same
            ' result for a missing photo and a bad one.
            ErrorReports("ReturnMemberPhoto", ex.Message, ex.StackTrace)
            Return Nothing
        End Try
    End Function

End Module
