Partial Module COMMONFUNCTION

    ''' <summary>
    ''' Called after SMS messages were queued: the fading notice (frmAutoSending) tells how many
    ''' went out, with its sound when the academy keeps the SMS effect on (IS_AUTO_SMS_EFFECT).
    ''' </summary>
    Public Sub GenerateSMS(ByVal intCount As Integer)
        Try
            Dim frm As New frmAutoSending
            frm.lblMsg.Text = intCount & "건의 SMS가 발송되었습니다."
            frm.Show()
        Catch ex As Exception
            ErrorReports("GenerateSMS", ex.Message, ex.StackTrace)
        End Try
    End Sub

End Module
