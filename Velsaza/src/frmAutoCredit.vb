Imports System.Data.SqlClient
Public Class frmAutoCredit
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    Dim RegDate As Date
    Private Sub frmAutoCredit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim sUrl As String
            Dim objOpener


            sUrl = "http://pg.dacom.net"
            sUrl += "/card/cardBillAuthInfo.jsp"
            sUrl += "?mid=YOUR_MERCHANT_ID"
            sUrl += "&oid=BILL_AUTH"
            sUrl += "&amount=40000"
            ' The two number boxes are joined with no separator and escaped as one value, so
            ' spaces or '&' in the input cannot break the query string.
            sUrl += "&buyerssn=" & Uri.EscapeDataString(txtAutoNumber1.Text & txtAutoNumber2.Text)
            sUrl += "&ret_url=http://www.school-portal.example/ocs/spage/pg_action.asp"

            ' Late-bound COM automation opens a browser, loads the built request and then shows
            ' it; the outcome goes to the return page, not back to this form.
            objOpener = CreateObject("InternetExplorer.Application")
            objOpener.Navigate2(sUrl)
            objOpener.Visible = True

        Catch ex As Exception
            ' Any failure, including a failed browser creation, goes to ErrorReports with the form
            ' caption, message and stack trace.
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub


End Class
