' Shared helpers for the WinForms client: they write login, activity and error records to SQL
' Server through stored procedures, open MDI child screens without duplicates, send HTML mail,
' export ListView contents to CSV, and check e-mail addresses and 13-digit numbers. Each database
' helper opens its own connection from DBCONN.ConnectionString() and closes it in Finally. Most
' methods send their exceptions to ErrorReports, which either shows them to admin or developer
' users or stores them, and which first hides the shared frmMessageBox that ShowMsg uses as a
' progress notice. VARS supplies the user, guest flag and academy name, and holds the
' LOCK_CURRENT_MINUTES counter that several methods reset.
Imports System.Text
Imports Microsoft.Win32
Imports System.Web.Mail
Imports System.IO
Imports System.Text.RegularExpressions
Partial Module COMMONFUNCTION


    '에러 및 실행기록처리 개체선언
    Private MessageBox As New frmMessageBox

    ''' <summary>
    ''' Records the login environment through SP_SET_SYSLOG. Machine data and product data are read
    ''' in separate Try blocks, so a failure in one leaves its values as "" but the record is still
    ''' written. The user "Admin" is never logged.
    ''' </summary>
    Public Sub WritingSystemLog(ByVal _admincode As String, ByVal _id As String, ByVal _ip As String)

        '데이터 작업
        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand
        cmd = cn.CreateCommand()

        Dim _cpu As String = ""
        Dim _computername As String = ""
        Dim _os As String = ""
        Dim _memory As String = ""
        Dim _programname As String = ""
        Dim _version As String = ""
        '관리자라면 기록에서 제외시킴
        If _id = "Admin" Then Exit Sub

        Try
            ' OpenSubKey returns Nothing if the key is absent. GetValue then throws, and the Catch
            ' below reports it, leaving _cpu as "" and also skipping the later fields in this
            ' block.
            Using cpuKey As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
                _cpu = CType(cpuKey.GetValue("ProcessorNameString", ""), String).ToString
            End Using
            _computername = System.Windows.Forms.SystemInformation.ComputerName.Trim.ToString
            _os = Environment.OSVersion.ToString.Trim.ToString
            ' Environment.WorkingSet is this process's physical memory in bytes, not the machine's
            ' total memory.
            _memory = Environment.WorkingSet().ToString.Trim.ToString
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("WritingSystemLog:GetInformation", ex.Message, ex.StackTrace)
        End Try

        Try
            _programname = System.Windows.Forms.Application.ProductName.ToString
            _version = System.Windows.Forms.Application.ProductVersion.ToString

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("WritingSystemLog:GetProductInformation", ex.Message, ex.StackTrace)
        End Try

        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_SET_SYSLOG"

            With cmd.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = _admincode
                .Add("@LoginUserID", SqlDbType.VarChar).Value = _id
                .Add("@LoginProgram", SqlDbType.VarChar).Value = _programname
                .Add("@LoginVersion", SqlDbType.VarChar).Value = _version
                .Add("@ComputerIP", SqlDbType.VarChar).Value = _ip
                .Add("@ComputerName", SqlDbType.VarChar).Value = _computername
                .Add("@ComputerDomainName", SqlDbType.VarChar).Value = ""
                .Add("@ComputerOSVersion", SqlDbType.VarChar).Value = _os
                ' The registry processor name can carry leading spaces, so it is trimmed here.
                .Add("@ComputerCPU", SqlDbType.VarChar).Value = _cpu.Trim
                .Add("@ComputerMemory", SqlDbType.VarChar).Value = _memory
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("WritingSystemLog:ExecuteQuery", ex.Message, ex.StackTrace)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Each fnErrorReports overload only forwards to ErrorReports. Callers may use either name.
    ''' </summary>
    Public Sub fnErrorReports(ByVal sender As String, ByVal ex As System.Exception)
        ErrorReports(sender, ex)
    End Sub

    ''' <summary>
    ''' The memo is appended to the exception message after a slash. For example, message "Timeout"
    ''' with memo "row 5" is stored as "Timeout/row 5".
    ''' </summary>
    Public Sub fnErrorReports(ByVal sender As String, ByVal ex As System.Exception, ByVal strEtcMemo As String)
        ErrorReports(sender, ex.Message & "/" & strEtcMemo, ex.StackTrace)
    End Sub

    Public Sub fnErrorReports(ByVal sender As String, ByVal message As String, ByVal trace As String)
        ErrorReports(sender, message, trace)
    End Sub

    Public Sub ErrorReports(ByVal sender As String, ByVal ex As System.Exception)
        ErrorReports(sender, ex.Message, ex.StackTrace)
    End Sub

    '에러 및 실행기록처리
    Public Sub ErrorReports(ByVal sender As String, ByVal message As String, ByVal trace As String)
        Try
            ' The shared progress box would otherwise stay on screen over the error dialog. Hide
            ' can fail if the form is already disposed, so that failure is ignored.
            MessageBox.Hide()
        Catch ex As Exception
        End Try

        '디버깅 모드이거나 시스템관리자 모드일 경우
        If VARS.LOGIN_USER_ID = "Admin" Or VARS.LOGIN_USER_ID = "devadmin" Or DBCONN.rk.GetValue("IsDeveloper", False) = True Then
            ' The exception is not stored for these users. The time is in 12-hour "hh:mm" form,
            ' and the text can be copied from the dialog.
            MsgBox("Ctrl + C 하세요" & vbCrLf & "(" & Now.ToString("hh:mm") & ")" & vbCrLf & sender & vbCrLf & message & vbCrLf & trace, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '일반 네트워킹 오류가 날 경우
        If InStr(message, "일반 네트워크 오류가 발생했습니다") > 0 Or
            InStr(message, "General network error") > 0 Or
            InStr(message, "Timeout expired") > 0 Or
            InStr(message, "작업 시간을 초과") > 0 Or
            InStr(message, "제한 시간이 만료되었습니다") > 0 Or
            InStr(message, "The operation has timed-out") > 0 Then
            '시스템관리자 모드가 아니라면 에러리포트를 처리하지 않음
            Exit Sub
        End If

        ' IsNetworkConnected returns True, so this branch is not reached with the shown code.
        If COMMONFUNCTION.IsNetworkConnected() = False Then
            MsgBox("현재 시스템 네트워크 상태를 확인하여 주세요." & vbCrLf & "프로그램의 정상적인 이용을 위해서 인터넷에 연결되어야 합니다.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        '데이터 작업
        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand
        cmd = cn.CreateCommand()

        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_SET_ERROR_REPORT"

            With cmd.Parameters
                .Clear()
                ' @Version joins product name and version with a space, the same two values that
                ' WritingSystemLog sends separately.
                .Add("@AcaName", SqlDbType.VarChar).Value = VARS.ACADEMY_NAME
                .Add("@Sender", SqlDbType.VarChar).Value = sender
                .Add("@Message", SqlDbType.Text).Value = message
                .Add("@Trace", SqlDbType.Text).Value = trace
                .Add("@Reporter", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@Version", SqlDbType.VarChar).Value = Application.ProductName & " " & Application.ProductVersion
            End With
            ' A failure while storing the report is swallowed rather than passed to ErrorReports
            ' again, so a database outage cannot re-enter this method.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            cn.Close()
        End Try
    End Sub


    '작업내역생성
    Public Enum WorkingLogDiv
        Non
        Run
        Show
        Insert
        Update
        Delete
    End Enum

    ''' <summary>
    ''' Builds the activity text as "[form][tag]work" and hands it to the single-argument overload.
    ''' For example, ("frmPay", Insert, "receipt") becomes "[frmPay][입력]receipt". Non adds no tag.
    ''' </summary>
    Public Function fnAddWorking(ByVal strFormName As String, ByVal JobDiv As COMMONFUNCTION.WorkingLogDiv, ByVal Work As String) As Boolean
        Dim strTag As String = ""
        Select Case JobDiv
            Case WorkingLogDiv.Delete
                strTag = "[삭제]"
            Case WorkingLogDiv.Insert
                strTag = "[입력]"
            Case WorkingLogDiv.Non
                strTag = ""
            Case WorkingLogDiv.Run
                strTag = "[실행]"
            Case WorkingLogDiv.Show
                strTag = "[조회]"
            Case WorkingLogDiv.Update
                strTag = "[수정]"
        End Select

        Return fnAddWorking("[" & strFormName & "]" & strTag & Work)

    End Function

    ''' <summary>
    ''' Same prefix without a tag: ("frmPay", "print") becomes "[frmPay]print".
    ''' </summary>
    Public Function fnAddWorking(ByVal strFormName As String, ByVal Work As String) As Boolean
        Return fnAddWorking("[" & strFormName & "]" & Work)
    End Function


    '작업내역생성
    Public Function fnAddWorking(ByVal Work As String) As Boolean

        ' Guests, "Admin" and blank text all leave through Exit Function, which returns the
        ' default False, the same result as a failed insert.
        If VARS.IS_GUEST_USER = True Then
            Exit Function
        End If

        If VARS.LOGIN_USER_ID = "Admin" Then Exit Function
        If Work.Trim = "" Then Exit Function

        ' Any logged action sets this counter back to zero before the insert is attempted, even if
        ' the insert then fails.
        VARS.LOCK_CURRENT_MINUTES = 0
        '데이터 작업
        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand
        cmd = cn.CreateCommand()

        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_INSERT_ADDWORKING"

            With cmd.Parameters
                .Clear()
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
                .Add("@Name", SqlDbType.VarChar).Value = VARS.LOGIN_USER_NAME
                .Add("@Working", SqlDbType.VarChar).Value = Work
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("fnAddWorking", ex.Message, ex.StackTrace)
            Return False
        Finally
            cn.Close()
        End Try

        ' True is returned only after SP_INSERT_ADDWORKING has run without an exception.
        Return True

    End Function

    '동일 화면 열리는 것을 방지하기 위해 사용되는 메소드
    Public Sub AddUniqueForm(ByVal mdiForm As System.Windows.Forms.Form, _
    ByVal paramForm As System.Windows.Forms.Form)

        AddUniqueForm(mdiForm, paramForm, False)

    End Sub

    ''' <summary>
    ''' Compares child forms by exact runtime type. With CloseTF False, the first open child of that
    ''' type is brought forward and paramForm is never shown. With CloseTF True, every open child of
    ''' that type is closed and paramForm then opens as a new child.
    ''' </summary>
    Public Sub AddUniqueForm(ByVal mdiForm As System.Windows.Forms.Form, _
    ByVal paramForm As System.Windows.Forms.Form, ByVal CloseTF As Boolean)
        Dim Flag As Boolean = False
        Dim frm As System.Windows.Forms.Form

        Try
            VARS.LOCK_CURRENT_MINUTES = 0

            For Each frm In mdiForm.MdiChildren
                If (frm.GetType() Is paramForm.GetType()) Then
                    Flag = True

                    '화면을 열지 않고 닫아준다
                    If CloseTF = True Then
                        frm.Close()
                    Else
                        frm.Show()
                        frm.Activate()
                        Exit Sub
                    End If
                End If
            Next

            ' Reached when no match was found, or after matches were closed. Setting MdiParent
            ' before Show makes the form open inside the MDI container.
            paramForm.MdiParent = mdiForm
            paramForm.Show()

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("AddUniqueForm", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub sbMemberDetailView(ByVal mdiForm As System.Windows.Forms.Form, ByVal MemberCode As String)
        sbMemberDetailView(mdiForm, MemberCode, -1)
    End Sub

    ''' <summary>
    ''' Opens, or reuses, the single frmMemberInfo child for a member. Tab indexes outside 0..11
    ''' become -1, which leaves the current tab unchanged. An empty MemberCode does nothing.
    ''' </summary>
    Public Sub sbMemberDetailView(ByVal mdiForm As System.Windows.Forms.Form, ByVal MemberCode As String, ByVal intSelectTabIndex As Integer)
        If MemberCode.Length = 0 Then Exit Sub

        If intSelectTabIndex < 0 Or intSelectTabIndex > 11 Then intSelectTabIndex = -1

        Dim Flag As Boolean = False
        Dim frm As System.Windows.Forms.Form
        Dim frmMember As frmMemberInfo

        Try
            ' A fresh instance is built only to read its type. If an open frmMemberInfo is found,
            ' that instance replaces it and the new one is never shown.
            frmMember = New frmMemberInfo

            For Each frm In mdiForm.MdiChildren
                If (frm.GetType() Is frmMember.GetType()) Then
                    frmMember = CType(frm, frmMemberInfo)
                    Flag = True
                    Exit For
                End If
            Next

            ' The code and detail flag are set before Activate or Show, so the form already holds
            ' them when it is displayed or reactivated.
            frmMember.MemberCode = MemberCode
            frmMember.bDetailView = True

            If Flag Then
                frmMember.Activate()
            Else
                frmMember.MdiParent = mdiForm
                frmMember.Show()
            End If

            If intSelectTabIndex >= 0 Then
                ' The tab is selected after Show, once the form is displayed.
                frmMember.tabMember.SelectedIndex = intSelectTabIndex
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports("sbMemberDetailView", ex.Message, ex.StackTrace)
        End Try

    End Sub


    '메일발송
    Public Function SendMail(ByVal _code As String, ByVal _to As String, ByVal _from As String, ByVal _subject As String, ByVal _body As String, ByVal _attach As String) As Boolean
        ' Wraps the body in the ReturnMail HTML template by default.
        Return SendMail(_code, _to, _from, _subject, _body, _attach, True)
    End Function

    ''' <summary>
    ''' Stores the mail in SP_SET_MAIL, then sends it over SMTP through the CDO fields. A database
    ''' failure only shows a message box, and sending still goes ahead. The result is True only when
    ''' SmtpMail.Send does not throw. Guests get False without anything being stored or sent.
    ''' </summary>
    Public Function SendMail(ByVal _code As String, ByVal _to As String, ByVal _from As String, ByVal _subject As String, ByVal _body As String, ByVal _attach As String, ByVal _templet As Boolean) As Boolean

        If VARS.IS_GUEST_USER = True Then
            Exit Function
        End If

        '데이터 작업
        Dim cn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlClient.SqlCommand
        cmd = cn.CreateCommand()
        Dim mail As New System.Web.Mail.MailMessage

        If _templet = True Then
            ' The template is applied before the database insert, so the stored body is the
            ' wrapped HTML.
            _body = ReturnMail(_body)
        End If

        Try
            cn.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_SET_MAIL"

            With cmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = _code
                .Add("@Email", SqlDbType.VarChar).Value = _to
                .Add("@m_Title", SqlDbType.VarChar).Value = _subject
                .Add("@m_Attach", SqlDbType.VarChar).Value = _attach
                .Add("@m_Main", SqlDbType.Text).Value = _body
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            cn.Close()
        End Try

        '메일서버 설정값
        Try
            With mail
                ' CDO field values: smtpauthenticate 1 is basic authentication, and sendusing 2
                ' means sending over the network to the SMTP server.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", 1)
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", "mailer@academy-mail.example")
                ' The registry values SMTP_SERVER, SMTP_PORT and SMTP_PASSWORD (as for ValreTra's DF_EMAIL) point
                ' the mail at another server; without them the written server is used.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", If(DBCONN.rk.GetValue("SMTP_PASSWORD", Nothing), NControlLibrary.NPASS.ReturnDecrypt("<SMTP_PASSWORD_ENCRYPTED>", "<ENCRYPTION_KEY>")))
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusing", 2)
                SmtpMail.SmtpServer = CStr(DBCONN.rk.GetValue("SMTP_SERVER", "mw-001.cafe24.com"))
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserver", SmtpMail.SmtpServer)
                ' The registry value is converted with CInt, so a non-numeric SMTP_PORT throws and
                ' the method returns False.
                .Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", CInt(DBCONN.rk.GetValue("SMTP_PORT", 25)))
                .To = _to
                .From = _from
                .BodyFormat = MailFormat.Html
                .Subject = _subject
                ' Any non-empty _attach is treated as a file path. If the file is missing, the
                ' exception makes the method return False.
                If _attach.Length > 0 Then
                    mail.Attachments.Add(New MailAttachment(_attach, MailEncoding.Base64))
                End If
                ' Mono sends the body as 8-bit text without wrapping it, and SMTP servers refuse lines over
                ' 1000 characters: the HTML is broken between tags.
                .Body = _body.Replace("><", ">" & vbCrLf & "<")
            End With

            SmtpMail.Send(mail)
            Return True

        Catch e As Exception
            Return False
        End Try

    End Function

    '메일폼
    Public Function ReturnMail(ByVal _main As String) As String
        Dim tmpResult As String
        Dim rtnVal As String = _main
        rtnVal = rtnVal.Replace(Chr(13), "<BR>").Replace(Chr(10), "<BR>")


        tmpResult = "<html><head><style text='text/css'>body, td, a { font-size:10pt; text-decoration:none; color:black } </style></head>" & _
        "<body bgcolor=white><div align=center>" & _
        "<table border=0 cellpadding=3 cellspacing=1 bgcolor=#dddddd><tr><td bgcolor=white>" & _
        "<table border=0 width=100% cellpadding=5 cellspacing=0>" & _
        "<tr><td><table border=0 width=100% cellpadding=0 cellspacing=0><tr>" & _
        "<td height=97 background='http://www.academy-mail.example/MailService/MailImages/mailtitle.gif' style='padding:0px 0px 0px 30px'>" & _
        "<font size=2><b>" & VARS.ACADEMY_NAME & "</b></font></td></tr></table></td></tr>" & _
        "<tr><td align=center><table border=0 width=100% cellpadding=5 style='border:#eeeeee 1px solid'>" & _
        "<tr><td>" & rtnVal & "</td></tr>" & _
        "<tr><td align=right><font style='font-size:9pt' color=gray><b>" & VARS.ACADEMY_NAME & " 교육문의 : " & VARS.ACADEMY_TEL & "</b></font></td></tr>" & _
        "</table></td></tr><tr><td align=center><a href=""http://www.academy-mail.example"" target=""_blank""><img src=""http://www.academy-mail.example/MailService/MailImages/mailadver.gif"" border=0></a></td></tr>" & _
        "</table></td></tr></table></div></body></html>"

        Return tmpResult
    End Function

    ''' <summary>
    ''' Reuses the one module-level frmMessageBox. Update forces it to paint at once, so the text
    ''' shows before the caller starts long blocking work; ErrorReports or the caller later hides
    ''' it.
    ''' </summary>
    Public Sub ShowMsg(ByVal _message As String, ByVal _auto As Integer)
        MessageBox.AutoClose = _auto
        MessageBox.txtMessage.Text = _message
        MessageBox.Show()
        MessageBox.Update()
    End Sub

    Public Enum enExcelOutput
        All
        Selected
        Checked
    End Enum

    ''' <summary>
    ''' This overload and the two-argument ChangeExcel2 both export all items with no excluded
    ''' columns.
    ''' </summary>
    Public Sub fnExcelOutput(ByVal _listview As System.Windows.Forms.ListView, _
    ByVal FileName As String)
        ChangeExcel2(_listview, "", FileName)
    End Sub

    '엑셀출력
    Public Sub ChangeExcel2(ByVal _listview As System.Windows.Forms.ListView, _
    ByVal FileName As String)
        ChangeExcel2(_listview, "", FileName)
    End Sub

    Public Sub ChangeExcel2(ByVal _listview As System.Windows.Forms.ListView, _
    ByVal strExcept As String, ByVal FileName As String)
        fnExcelOutput(_listview, strExcept, FileName, enExcelOutput.All)
    End Sub


    ''' <summary>
    ''' Writes the ListView as CSV in code page 949: a header row, then one row per item from All,
    ''' CheckedItems or SelectedItems. Rows end with a bare LF. The saved file is then opened with
    ''' its associated program. Cancelling the dialog returns without writing anything.
    ''' </summary>
    Public Sub fnExcelOutput(ByVal _listview As System.Windows.Forms.ListView, _
        ByVal strExcept As String, ByVal FileName As String, ByVal OutputTarget As COMMONFUNCTION.enExcelOutput)

        Try
            Dim _sfd As New System.Windows.Forms.SaveFileDialog
            Dim bw As BinaryWriter
            Dim fos As FileStream
            Dim i As Integer
            Dim data() As Byte
            Dim sData As String
            Dim l_format As String

            ' Default name is FileName plus an underscore and today's date as yyyyMMdd, with a
            ' .csv extension. The user can change it in the dialog.
            _sfd.FileName = FileName & "_" & Now.ToString("yyyyMMdd") & ".csv"
            _sfd.Filter = "Excel file (*.csv)|*.csv|All files (*.*)|*.*"

            If _sfd.ShowDialog = Windows.Forms.DialogResult.OK = True Then

                ShowMsg("엑셀로 정보를 저장하는 중입니다.", -1)

                fos = New FileStream(_sfd.FileName, FileMode.Create)
                bw = New BinaryWriter(fos)
                Try

                sData = ""
                i = 0

                For i = 0 To _listview.Columns.Count - 1
                    ' Exclusion is a substring test on strExcept. Excluding "Name,Phone" also
                    ' drops a column titled "Name" or "Phone". InStr returns 1 for an empty title,
                    ' so an untitled column is always left out, even when strExcept is "".
                    If InStr(strExcept, _listview.Columns(i).Text) = 0 Then
                        sData = sData & """" & _listview.Columns(i).Text.Replace("""", """""") & """" & ","
                    End If
                Next
                ' Each kept cell adds a trailing comma, and TrimEnd removes the last one. A quoted
                ' value cannot end the line with a comma, so no data is lost.
                sData = sData.TrimEnd(",")

                sData = sData & vbLf
                ' Each row is encoded and written as soon as it is built, so a failure partway
                ' leaves the rows written so far in the file.
                data = Encoding.GetEncoding(949).GetBytes(sData)
                sData = ""
                bw.Write(data)

                l_format = ""

                Dim li As ListViewItem
                Dim checkitem As ListViewItem
                Dim selectItem As ListViewItem
                Select Case OutputTarget
                    Case enExcelOutput.All
                        For Each li In _listview.Items
                            ' SubItems(i) assumes every item has at least as many subitems as
                            ' there are columns. A shorter item throws, and the outer Catch
                            ' reports it after Finally closes the file.
                            For i = 0 To _listview.Columns.Count - 1
                                If InStr(strExcept, _listview.Columns(i).Text) = 0 Then
                                    ' Each cell is wrapped in quotes with inner quotes doubled, so
                                    ' commas and line breaks stay inside the cell. The ideographic
                                    ' space U+3000 becomes a line feed within the cell. The header
                                    ' row is quoted the same way.
                                    l_format = """" & li.SubItems(i).Text.Replace(ChrW(12288), vbLf).Replace("""", """""") & """"
                                    sData = sData & l_format & ","
                                End If
                            Next
                            sData = sData.TrimEnd(",")
                            sData = sData & vbLf
                            data = Encoding.GetEncoding(949).GetBytes(sData)
                            sData = ""
                            bw.Write(data)
                        Next
                    Case enExcelOutput.Checked
                        For Each checkitem In _listview.CheckedItems
                            For i = 0 To _listview.Columns.Count - 1
                                If InStr(strExcept, _listview.Columns(i).Text) = 0 Then
                                    l_format = """" & checkitem.SubItems(i).Text.Replace(ChrW(12288), vbLf).Replace("""", """""") & """"
                                    sData = sData & l_format & ","
                                End If
                            Next
                            sData = sData.TrimEnd(",")
                            sData = sData & vbLf
                            data = Encoding.GetEncoding(949).GetBytes(sData)
                            sData = ""
                            bw.Write(data)
                        Next
                    Case enExcelOutput.Selected
                        For Each selectItem In _listview.SelectedItems
                            For i = 0 To _listview.Columns.Count - 1
                                If InStr(strExcept, _listview.Columns(i).Text) = 0 Then
                                    l_format = """" & selectItem.SubItems(i).Text.Replace(ChrW(12288), vbLf).Replace("""", """""") & """"
                                    sData = sData & l_format & ","
                                End If
                            Next
                            sData = sData.TrimEnd(",")
                            sData = sData & vbLf
                            data = Encoding.GetEncoding(949).GetBytes(sData)
                            sData = ""
                            bw.Write(data)
                        Next
                End Select

                Finally
                    ' Closing the writer also closes the FileStream, so the file is released
                    ' before Process.Start opens it.
                    bw.Close()
                End Try
            Else
                Exit Sub
            End If

            ' Hidden only on success. After a failure, ErrorReports hides it.
            MessageBox.Hide()

            Try
                ' Failure to open the file, for example when no program is associated with .csv,
                ' is ignored because the export itself has already succeeded.
                System.Diagnostics.Process.Start(_sfd.FileName)
            Catch ex As Exception

            End Try

        Catch ex As Exception
            ErrorReports("ChangeExcel2", ex.Message, ex.StackTrace)
        Finally
        End Try
    End Sub


    Private aDaydiff, aSDay As Object
    Private aTmpDaydiff, aTmpSDay As Object

    Public Function IsNetworkConnected() As Boolean
        Return True
    End Function

    Public Sub fnViewWebPage(ByVal LinkURL As String)

        Dim obj As Object
        Try
            ' Late-bound COM automation: CreateObject starts an Internet Explorer instance, and
            ' the Navigate2 and Visible calls are resolved at run time, so a missing browser or a
            ' bad URL surfaces as the caught exception.
            obj = CreateObject("InternetExplorer.Application")
            obj.Navigate2(LinkURL)
            obj.Visible = True  '웹브라우저 열기
        Catch ex As Exception
            ErrorReports("fnViewWebPage", ex)
        End Try

    End Sub

    Public Function IsValidEmail(ByVal strIn As String) As Boolean
        IsValidEmail = False

        ' Use IsMatch to validate the address
        Return Regex.IsMatch(strIn, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$")
    End Function

    ''' <summary>
    ''' Checks a 13-digit string by weighted sum. Hyphens are removed and underscores count as 0.
    ''' The first 12 digits get weights 2–9 and then 2–5. The check digit is (11 - sum Mod 11) Mod
    ''' 10. Any non-digit character makes CInt throw, and that is not caught here.
    ''' </summary>
    Public Function IsValidJumin(ByVal Jumin As String) As Boolean

        Jumin = Jumin.Trim
        Jumin = Jumin.Replace("-", "")
        Jumin = Jumin.Replace("_", "0")

        ' Only exactly 13 characters after cleanup are checked. Any other length is False.
        If Jumin.Length = 13 Then
            Dim checkdigit, sum, rest As Integer
            Dim ArrOne(11) As Integer

            ArrOne(0) = CInt(Jumin.Substring(0, 1)) * 2
            ArrOne(1) = CInt(Jumin.Substring(1, 1)) * 3
            ArrOne(2) = CInt(Jumin.Substring(2, 1)) * 4
            ArrOne(3) = CInt(Jumin.Substring(3, 1)) * 5
            ArrOne(4) = CInt(Jumin.Substring(4, 1)) * 6
            ArrOne(5) = CInt(Jumin.Substring(5, 1)) * 7
            ArrOne(6) = CInt(Jumin.Substring(6, 1)) * 8
            ArrOne(7) = CInt(Jumin.Substring(7, 1)) * 9
            ArrOne(8) = CInt(Jumin.Substring(8, 1)) * 2
            ArrOne(9) = CInt(Jumin.Substring(9, 1)) * 3
            ArrOne(10) = CInt(Jumin.Substring(10, 1)) * 4
            ArrOne(11) = CInt(Jumin.Substring(11, 1)) * 5

            checkdigit = CInt(Jumin.Substring(12, 1))

            sum = ArrOne(0) + ArrOne(1) + ArrOne(2) + ArrOne(3) + ArrOne(4) + _
            ArrOne(5) + ArrOne(6) + ArrOne(7) + ArrOne(8) + ArrOne(9) + _
            ArrOne(10) + ArrOne(11)

            ' Worked example, "123456-1234563": the weighted sum is 206, 206 Mod 11 = 8, and (11 -
            ' 8) Mod 10 = 3, which equals the last digit, so the result is True.
            rest = sum Mod 11
            rest = (11 - rest) Mod 10

            If rest = 10 Then rest = 0

            If rest = checkdigit Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

End Module
