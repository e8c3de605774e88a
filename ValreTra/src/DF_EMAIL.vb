' Sends an HTML email over SMTP with a UTF-8 subject and body, optional semicolon-separated blind
' copies and at most one attached file. The overloads chain: the five-argument form passes an
' empty blind-copy list, the six-argument form supplies server, port and credentials, and the
' ten-argument form builds and sends the message. Problems surface as message boxes or error
' reports along with a False return, while True means Send returned without throwing.
#Region "NameSpace"
Imports System
Imports System.Net.Mail
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
#End Region

Public Class DF_EMAIL

    Public Shared Function fnSendMail(ByVal strTo As String _
                           , ByVal strFrom As String _
                           , ByVal strSubject As String _
                           , ByVal strBody As String _
                           , ByVal strAttach As String) As Boolean

        ' An empty blind-copy string adds no Bcc entries, because the ten-argument overload only
        ' splits it when its length is above zero.
        Return fnSendMail(strTo, "", strFrom, strSubject, strBody, strAttach)

    End Function
    Public Shared Function fnSendMail(ByVal strTo As String _
                           , ByVal strAddAddress As String _
                           , ByVal strFrom As String _
                           , ByVal strSubject As String _
                           , ByVal strBody As String _
                           , ByVal strAttach As String) As Boolean

        ' The registry values SMTP_SERVER, SMTP_PORT and SMTP_PASSWORD (HKLM\SOFTWARE\cytalia\에듀그램) point
        ' the default account at another mail server.
        Dim strKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램"
        ' Each registry lookup yields Nothing when the value is absent, so If() falls back to the
        ' built-in server, port or decrypted password. CInt turns a string value such as "587"
        ' into 587.
        Return fnSendMail(If(Microsoft.Win32.Registry.GetValue(strKey, "SMTP_SERVER", Nothing), "mw-001.cafe24.com") _
                       , CInt(If(Microsoft.Win32.Registry.GetValue(strKey, "SMTP_PORT", Nothing), 25)) _
                       , "mailer@sender.example", If(Microsoft.Win32.Registry.GetValue(strKey, "SMTP_PASSWORD", Nothing), DF.fnReturnDecrypt("ENCRYPTED_PASSWORD_PLACEHOLDER", "DECRYPT_KEY_PLACEHOLDER")) _
                       , strTo, strAddAddress, strFrom, strSubject, strBody, strAttach)

    End Function

    Public Shared Function fnSendMail(ByVal strPopServerURL As String, ByVal intPort As Integer _
                           , ByVal strUserID As String, ByVal strUserPWD As String _
                           , ByVal strTo As String, ByVal strAddAddress As String _
                           , ByVal strFrom As String, ByVal strSubject As String _
                           , ByVal strBody As String, ByVal strAttach As String) As Boolean


        Try
            Using email As New MailMessage(strFrom, strTo, strSubject, strBody)
            Using smtp As New SmtpClient(strPopServerURL, intPort) 'cafe24

            smtp.DeliveryMethod = SmtpDeliveryMethod.Network
            smtp.Credentials = New System.Net.NetworkCredential(strUserID, strUserPWD)

            email.BodyEncoding = System.Text.Encoding.UTF8
            email.IsBodyHtml = True
            email.SubjectEncoding = System.Text.Encoding.UTF8

            If strAddAddress.Length > 0 Then
                For Each str As String In strAddAddress.Split(";"c)
                    If str.Trim.Length > 0 Then email.Bcc.Add(str)
                Next
            End If

            ' VB's And evaluates all three tests. Sending happens only when both addresses are
            ' non-empty and DF.fnValidEmail accepts the recipient.
            If strFrom.Length > 0 And strTo.Length > 0 And DF.fnValidEmail(strTo) Then
                If strAttach.Length > 0 Then
                    Try
                        ' A missing file only shows a warning and the mail still goes out without
                        ' it, whereas an exception while attaching stops the send and returns
                        ' False.
                        If IO.File.Exists(strAttach) Then
                            Dim msgattach As New Attachment(strAttach)
                            email.Attachments.Add(msgattach)
                        Else
                            DF.fnMessageBox(DF.MessageType.MsgEtcExclamation, "첨부파일을 확인하세요", "첨부파일")
                        End If
                    Catch ex As Exception
                        DF.fnMessageBox(DF.MessageType.MsgEtcExclamation, "첨부파일을 확인하세요", "첨부파일")
                        Return False
                    End Try
                End If
                smtp.Send(email)
            Else
                DF.fnMessageBox(DF.MessageType.MsgEtcExclamation, "Email주소를 확인하세요.", "Email주소")
                Return False
            End If
            End Using
            End Using

        Catch ex As Exception
            ' Any exception, from building the message or from Send, is reported with server,
            ' recipient, sender and attachment joined by "|".
            DF.fnErrorReportNcontrol("DF_EMAIL:fnSendMail", ex, strPopServerURL & "|" & strTo & "|" & strFrom & "|" & strAttach)
            Return False
        End Try
        Return True

    End Function
    '첨부된 파일 형식을 판독해서 content type 정보를 판독해서 리턴
    Private Shared Function fnSendMailGetContentType(ByVal strAttach As String) As String
        Dim strContentType As String = "Application/octet-stream" 'default

        Try

            ' This takes the last dot-separated segment and uppercases it, so "a.b.jpg" gives
            ' "JPG" and image/jpeg. A name with no dot yields the whole name and keeps the
            ' octet-stream default.
            Dim strExtension As String = strAttach.Split("."c)(strAttach.Split("."c).Length - 1).ToUpper
            If strExtension = "JPG" Then
                strContentType = "image/jpeg"
            ElseIf strExtension = "GIF" Then
                strContentType = "image/gif"
            End If


        Catch ex As Exception
            DF.fnErrorReportNcontrol("DF_EMAIL:fnSendMailGetContentType", ex, strAttach)
        End Try

        Return strContentType
    End Function

End Class
