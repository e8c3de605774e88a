''' <summary>
''' Mails a message to the rows picked in a ListView, optionally texting the student or parent phone
''' after each successful mail. Columns are found by their header text. The name, number and email
''' columns are required, and at least one row must be checked or selected. The frmSendMail dialog
''' supplies title, body, attachment and sender. Per-row results are tallied into one summary, and
''' True is returned only when at least one mail went out.
''' </summary>
Module MAILSEND


    Public Function SendListEmail(ByVal _ListView As System.Windows.Forms.ListView) As Boolean
        Dim ColNumOfStudNo, ColNumOfStudentName, ColNumOfStudEmail, ColNumOfStudHandPhone, ColNumOfParentHandPhone As Integer
        Dim MailTitle, AttachFile, MailMain, MailSender As String
        ' RealAlertSend counts rows whose mail succeeded and ErrRowCnt counts failed rows; both
        ' feed the closing summary message.
        Dim ErrRowCnt As Integer = 0
        Dim RealAlertSend As Integer = 0
        ErrRowCnt = 0
        ' -1 means the column was not found; the checks after the header scan test for it.
        ColNumOfStudNo = -1
        ColNumOfStudentName = -1
        ColNumOfStudEmail = -1
        ColNumOfStudHandPhone = -1
        ColNumOfParentHandPhone = -1
        For i As Integer = 0 To _ListView.Columns.Count - 1
            ' Headers are matched with spaces removed and uppercased, so "Mobile 1" becomes
            ' "MOBILE1". If two headers match the same case, the later column wins.
            Select Case _ListView.Columns(i).Text.Replace(" ", "").ToUpper
                Case "학생명", "NAME", "수강생명"
                    ColNumOfStudentName = i
                Case "학생번호", "CODE"
                    ColNumOfStudNo = i
                Case "학생휴대폰", "휴대폰1", "MOBILE1", "학생폰"
                    ColNumOfStudHandPhone = i
                Case "부모님휴대폰", "학부모휴대폰", "휴대폰2", "MOBILE2", "학부모폰", "연락처"
                    ColNumOfParentHandPhone = i
                Case "이메일", "EMAIL"
                    ColNumOfStudEmail = i
            End Select
        Next
        ' Phone columns are optional here because their SMS options are disabled below instead.
        If ColNumOfStudentName < 0 Or ColNumOfStudNo < 0 Or ColNumOfStudEmail < 0 Then
            MsgBox("올바르지 않은 형식의 리스트가 호출되었습니다.", MsgBoxStyle.Exclamation)
            Return False
        End If

        If _ListView.CheckedItems.Count = 0 And _ListView.SelectedItems.Count = 0 Then
            MsgBox("e-메일 전송대상을 먼저 선택하세요.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Dim frmMail As New frmSendMail
        Try
            ' Unchecking and disabling the box keeps the SMS branches from reading SubItems(-1).
            If ColNumOfStudHandPhone = -1 Then
                frmMail.chkSmsAlert.Checked = False
                frmMail.chkSmsAlert.Enabled = False
            End If
            If ColNumOfParentHandPhone = -1 Then
                frmMail.chkSmsAlert2.Checked = False
                frmMail.chkSmsAlert2.Enabled = False
            End If
            ' On cancel, execution falls to the end of the function, which returns the default
            ' False.
            If frmMail.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ShowMsg("e-메일 전송중입니다. 잠시만 기다려 주세요.", -1)

                ' The dialog's fields are read here, before the Finally block disposes the form.
                MailTitle = frmMail.txtMailTitle.Text
                AttachFile = frmMail.txtMailAttach.Text
                MailMain = frmMail.txtMailMain.Text
                MailSender = frmMail.txtMailSender.Text

                ' With nothing checked, only the first selected row is mailed, even when several
                ' rows are selected.
                If _ListView.CheckedItems.Count = 0 Then
                    ' This value comes from the number column, not the name column, and is passed
                    ' to both SendMail and SendSms.
                    Dim tmpStudName As String = _ListView.SelectedItems(0).SubItems(ColNumOfStudNo).Text
                    Dim tmpEmail As String = _ListView.SelectedItems(0).SubItems(ColNumOfStudEmail).Text

                    If COMMONFUNCTION.SendMail(tmpStudName, tmpEmail, MailSender, MailTitle, MailMain, AttachFile) = True Then
                        If frmMail.chkSmsAlert.Checked Then
                            Dim tmpHandPhone As String = _ListView.SelectedItems(0).SubItems(ColNumOfStudHandPhone).Text
                            ' The SMS goes out only after the mail succeeds. Its text holds the
                            ' recipient's email address and the academy name, and its result is
                            ' not counted.
                            SMSSEND.SendSms(tmpHandPhone, VARS.ACADEMY_TEL, tmpEmail & "로 메일을 보냈으니 확인해주세요. " & VARS.ACADEMY_NAME, "수동발신", tmpStudName)
                        End If
                        If frmMail.chkSmsAlert2.Checked Then
                            Dim tmpHandPhone As String = _ListView.SelectedItems(0).SubItems(ColNumOfParentHandPhone).Text
                            SMSSEND.SendSms(tmpHandPhone, VARS.ACADEMY_TEL, tmpEmail & "로 메일을 보냈으니 확인해주세요. " & VARS.ACADEMY_NAME, "수동발신", tmpStudName)
                        End If
                        RealAlertSend += 1


                    Else
                        ErrRowCnt += 1


                    End If


                Else
                    ' Each checked row is handled on its own; a failed mail adds to ErrRowCnt and
                    ' the loop continues.
                    For Each item As ListViewItem In _ListView.CheckedItems
                        Dim tmpStudName As String = item.SubItems(ColNumOfStudNo).Text
                        Dim tmpEmail As String = item.SubItems(ColNumOfStudEmail).Text

                        If COMMONFUNCTION.SendMail(tmpStudName, tmpEmail, MailSender, MailTitle, MailMain, AttachFile) = True Then
                            If frmMail.chkSmsAlert.Checked Then
                                Dim tmpHandPhone As String = item.SubItems(ColNumOfStudHandPhone).Text
                                SMSSEND.SendSms(tmpHandPhone, VARS.ACADEMY_TEL, tmpEmail & "로 메일을 보냈으니 확인해주세요. " & VARS.ACADEMY_NAME, "수동발신", tmpStudName)
                            End If
                            If frmMail.chkSmsAlert2.Checked Then
                                Dim tmpHandPhone As String = item.SubItems(ColNumOfParentHandPhone).Text
                                SMSSEND.SendSms(tmpHandPhone, VARS.ACADEMY_TEL, tmpEmail & "로 메일을 보냈으니 확인해주세요. " & VARS.ACADEMY_NAME, "수동발신", tmpStudName)
                            End If
                            RealAlertSend += 1

                        Else
                            ErrRowCnt += 1

                        End If
                    Next
                End If
                ShowMsg(RealAlertSend & "건의 e-메일이 전송 되었습니다." & vbCrLf & "(오류:" & ErrRowCnt & "건)", 2)
                ' With 3 mails sent and 1 failed, the log entry and GenerateSMS both receive 3.
                ' With none sent, False is returned.
                If RealAlertSend > 0 Then
                    fnAddWorking("e-메일 전송(" & RealAlertSend & "건)")
                    GenerateSMS(RealAlertSend)
                    Return True
                End If
            End If
        Catch ex As Exception
            ' An exception stops the remaining rows, skips the summary message and leaves the
            ' function returning False.
            ErrorReports("SendListEmail", ex.Message, ex.StackTrace)
        Finally
            ' The Finally block runs on every path, including the early Return True, so the dialog
            ' is always disposed.
            frmMail.Dispose()
        End Try

    End Function

End Module
