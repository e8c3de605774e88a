' Loads the stored feedback for the business-log row numbered idx, shows the current user as the
' approver, and on OK writes the chosen status, user ID, feedback text and server time back to
' that row. Both handlers share one connection and command, and each opens and closes it.
Imports System.Data.SqlClient

Public Class frmBizLogAgree
    Inherits System.Windows.Forms.Form

    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Row number in the No column; the caller must set it before the form loads.
    ''' </summary>
    Public idx As Integer = 0

#Region " Windows Form 디자이너에서 생성한 코드 "

    Public Sub New()
        MyBase.New()

        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmBizLogAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        txtRecognID.Text = LOGIN_USER_NAME & "(" & LOGIN_USER_ID & ")"

        ' Records the last step reached for the error report; 4 means the query itself failed.
        Dim status As Integer = 0
        Try
            Cursor = Cursors.WaitCursor

            status = 1
            strConn.Open()

            status = 2
            ' ISNULL turns NULL into text; a missing row makes ExecuteScalar return Nothing, so
            ' ToString throws at status 4.
            cmdSQL.CommandText = "SELECT ISNULL(BizFeedBack, '') FROM Users_BizLog WHERE No=@Idx "
            status = 3
            With cmdSQL.Parameters
                ' The command is reused, so clearing stops a duplicate @idx.
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
            End With
            status = 4
            txtFeedBack.Text = cmdSQL.ExecuteScalar.ToString
            status = 5
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message & "//" & status & "//" & idx & "//홍길동(07-11-12)", ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandText = "UPDATE Users_BizLog SET bizrecogn=@bizrecogn, bizrecognid=@bizrecognid, bizfeedback=@bizfeedback, BizFeedDate=GETDATE() WHERE no=@idx "
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@bizrecogn", SqlDbType.VarChar).Value = cboRecognStatus.Text
                .Add("@bizrecognid", SqlDbType.VarChar).Value = LOGIN_USER_ID
                .Add("@bizfeedback", SqlDbType.VarChar).Value = txtFeedBack.Text
            End With
            cmdSQL.ExecuteNonQuery()

            ' This is set only after the update succeeds, which closes the modal form.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

    End Sub

End Class
