''' <summary>
''' Loads one poll's title, question count, dates, contents and prize text through a stored
''' procedure when the form opens. It then lets the user close with OK, or record through a second
''' procedure that this user declines the poll, which closes the form as Cancel. The poll index and
''' user ID passed to the constructor are the only inputs both database calls use.
''' </summary>
Public Class frmPollStart
    Dim intPollIdx As Integer = 0
    Dim strUserID As String = ""

    Dim dt As New DataTable()

    Public Sub New(ByVal InPollIdx As Integer, ByVal InUserID As String)
        ' 디자이너 지원에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        intPollIdx = InPollIdx
        strUserID = InUserID
    End Sub

    Private Sub frmPollStart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call UpdaetInfo_Poll()
    End Sub

    Private Sub UpdaetInfo_Poll()
        Dim row As DataRow

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim sysparams_Select As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@PollIdx", intPollIdx)}
            dt = DBCONN.fnGetExecProcSelect("PJ_TalnemexServerDB..SP_POLL_SELECT", sysparams_Select)
            If dt.Rows.Count > 0 Then
                ' If several rows come back, each one overwrites the fields, so the last row's
                ' values are shown. If no rows come back, the fields keep their designer values.
                For Each row In dt.Rows
                    txtPollTitle.Text = row("PollTitle")
                    txtPollInfo.Text = "설문 문항 수: " & row("QuestionCount") & " / " & "설문기간: " & DF.fnFormatDate(row("StartDate")) & " ~ " & DF.fnFormatDate(row("EndDate"))
                    txtPollContents.Text = row("PollContents")
                    txtPollProduct.Text = row("PollProduct")
                    ' With no prize text, the contents box grows to 680x208 and the prize label
                    ' and box are hidden, so the contents take over their space.
                    If txtPollProduct.Text.Length = 0 Then
                        '경품 정보가 없을 경우
                        txtPollContents.Size = New System.Drawing.Size(680, 208)
                        txtPollProduct.Visible = False
                        lblPollProduct.Visible = False
                    End If
                Next
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            ' Runs after success or a reported error, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a modally shown form and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnPollDeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPollDeny.Click
        Dim result As Integer

        result = MsgBox("이 설문을 다시 보지 않으시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

        ' Answering No leaves the form open and writes nothing to the database.
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor

            Dim sysparams_Update As SqlClient.SqlParameter() = {New SqlClient.SqlParameter("@PollIdx", intPollIdx),
                                                     New SqlClient.SqlParameter("@UserID", strUserID)}
            DBCONN.fnGetExecProcScalar("PJ_TalnemexServerDB..SP_POLL_USER_DENY_INSERT", sysparams_Update)

            ' This is reached only after the insert call returns. If that call throws, the error
            ' is reported and the form stays open.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
