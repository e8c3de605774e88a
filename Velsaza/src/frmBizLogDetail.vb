Imports System.Data.SqlClient

''' <summary>
''' One work-log entry (Users_BizLog no=idx), read only; the user it was sent to acknowledges it
''' through frmBizLogAgree.
''' </summary>
Public Class frmBizLogDetail

    ''' <summary>
    ''' Set by the caller before the form is shown; GetInfo looks the entry up by this value on
    ''' every load and after each acknowledgement.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmBizLogDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetInfo()
    End Sub

    Private Sub GetInfo()
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        ' Disabled first, so when no row matches or the read fails the button stays off.
        btnAgree.Enabled = False
        Try
            conn.Open()
            cmd.CommandText = "SELECT id, bizdiv, bizid, bizdate, bizcontents, bizplan, ISNULL(bizrecogn, '') AS bizrecogn, ISNULL(bizfeedback, '') AS bizfeedback FROM Users_BizLog WHERE no=@idx"
            cmd.Parameters.Add("@idx", SqlDbType.Int).Value = idx
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                lblDate.Text = CDate(dr("bizdate")).ToShortDateString
                lblDiv.Text = dr("bizdiv").ToString
                lblID.Text = dr("id").ToString
                lblRecogn.Text = dr("bizrecogn").ToString
                txtContents.Text = dr("bizcontents").ToString
                txtPlan.Text = dr("bizplan").ToString
                txtFeedBack.Text = dr("bizfeedback").ToString
                ' Only the user recorded in bizid can acknowledge the entry; everyone else sees it
                ' read only.
                btnAgree.Enabled = dr("bizid").ToString = VARS.LOGIN_USER_ID
            End If
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgree.Click
        Dim frm As New frmBizLogAgree
        frm.idx = idx
        ' After the acknowledgement dialog returns OK, the entry is read again to show the new
        ' values, and OK is passed on so the caller knows the entry changed.
        If frm.ShowDialog = DialogResult.OK Then
            GetInfo()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
