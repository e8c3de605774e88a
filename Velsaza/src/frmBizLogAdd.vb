Imports System.Data.SqlClient

Public Class frmBizLogAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection and a single command object are shared by GetInfo and btnOK_Click; each opens
    ''' the connection in its Try block and closes it in Finally.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Row key of the Users_BizLog entry to edit; zero means a new entry is written with INSERT,
    ''' and any positive value loads and later UPDATEs that row.
    ''' </summary>
    Public idx As Integer = 0
    Public ActionCode As Integer = 0

    ''' <summary>
    ''' Author id written to the id column; it starts as the logged-in user and is replaced by the
    ''' stored id when an existing entry is loaded.
    ''' </summary>
    Dim SenderID As String = ""
    ''' <summary>
    ''' Created once with this form, so checked users stay checked across repeated openings and are
    ''' read directly by btnOK_Click.
    ''' </summary>
    Dim frmBizLogUserSelect As New frmBizLogUserSelect

    Private Sub frmBizLogAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        ' Only admin users get "업무 지시", appended after the items already in the combo, so index 0
        ' below still picks the first of those.
        If VARS.IS_ADMIN_USER Then
            cboBizDiv.Items.Add("업무 지시")
        End If

        txtBizID.Text = VARS.LOGIN_USER_NAME & "(" & VARS.LOGIN_USER_ID & ")"
        SenderID = VARS.LOGIN_USER_ID

        cboBizDiv.SelectedIndex = 0

        ' An existing entry overwrites the fields set above; a new entry is prefilled from the
        ' BizLogDefaultValue1/2 values, falling back to empty text.
        If idx > 0 Then
            GetInfo()
        Else
            txtBizContents.Text = CStr(DBCONN.rk.GetValue("BizLogDefaultValue1", ""))
            txtBizPlan.Text = CStr(DBCONN.rk.GetValue("BizLogDefaultValue2", ""))
        End If
    End Sub

    Private Sub GetInfo()
        Try
            Cursor = Cursors.WaitCursor

            strConn.Open()

            '내역 가져오기
            cmdSQL.CommandText = "SELECT no, id, bizdiv, bizid, bizdate, bizcontents, bizplan, bizrecogn FROM Users_BizLog WHERE no=@idx "

            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
            End With

            dr = cmdSQL.ExecuteReader

            ' Each row read overwrites the controls, so if several rows matched, the last one
            ' would be shown.
            If dr.HasRows Then
                Do While dr.Read
                    dtpRegdate.Value = CDate(dr("bizdate"))
                    cboBizDiv.Text = CStr(dr("bizdiv"))
                    txtBizID.Text = CStr(dr("id"))
                    SenderID = CStr(dr("id"))
                    txtBizContents.Text = CStr(dr("bizcontents"))
                    txtBizPlan.Text = CStr(dr("bizplan"))
                Loop
            End If

            dr.Close()

        Catch se As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, se.Message, se.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only the contents text is required; the plan may be left empty.
        If txtBizContents.Text.Length = 0 Then
            MsgBox("실시사항을 입력하세요.", MsgBoxStyle.Exclamation)
            txtBizContents.Focus()
            Exit Sub
        End If

        ' Both "업무 지시" and "업무 전달" need at least one checked user, because their rows are written
        ' once per user.
        If cboBizDiv.Text = "업무 지시" And frmBizLogUserSelect.lvUser.CheckedItems.Count = 0 Then
            MsgBox("업무를 지시할 사용자를 선택하세요.", MsgBoxStyle.Exclamation)
            btnUsers.Focus()
            Exit Sub
        End If


        If cboBizDiv.Text = "업무 전달" And frmBizLogUserSelect.lvUser.CheckedItems.Count = 0 Then
            MsgBox("업무를 전달할 사용자를 선택하세요.", MsgBoxStyle.Exclamation)
            btnUsers.Focus()
            Exit Sub
        End If

        Try
            strConn.Open()

            If idx = 0 Then
                cmdSQL.CommandText = "INSERT INTO Users_BizLog(id, bizdiv, bizid, bizdate, bizcontents, bizplan, bizrecogn) VALUES(@id, @bizdiv, @bizid, @bizdate, @bizcontents, @bizplan, @bizrecogn) "
            Else
                cmdSQL.CommandText = "UPDATE Users_BizLog SET bizdiv=@bizdiv, bizid=@bizid, bizdate=@bizdate, bizcontents=@bizcontents, bizplan=@bizplan, bizrecogn=@bizrecogn WHERE no=@idx "
            End If

            With cmdSQL.Parameters
                .Clear()
                ' @idx is added for both statements but only the UPDATE uses it.
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@id", SqlDbType.VarChar).Value = SenderID
                .Add("@bizdiv", SqlDbType.VarChar).Value = cboBizDiv.Text
                ' Left empty for ordinary entries; the per-user loop below replaces it with each
                ' checked user's id.
                .Add("@bizid", SqlDbType.VarChar).Value = ""
                .Add("@bizdate", SqlDbType.DateTime).Value = dtpRegdate.Value
                .Add("@bizcontents", SqlDbType.Text).Value = txtBizContents.Text
                .Add("@bizplan", SqlDbType.Text).Value = txtBizPlan.Text
                ' Every save, including an update, sets the recognition column to "미수신".
                .Add("@bizrecogn", SqlDbType.VarChar).Value = "미수신"
            End With

            If cboBizDiv.Text = "업무 지시" Or cboBizDiv.Text = "업무 전달" Then
                Dim lvItem As ListViewItem
                ' The first pass runs the statement chosen above, then switches to INSERT, so each
                ' later user gets a new row. Example: editing idx 5 with three users checked
                ' updates row 5 for the first user and inserts two rows.
                For Each lvItem In frmBizLogUserSelect.lvUser.CheckedItems
                    cmdSQL.Parameters("@bizid").Value = lvItem.SubItems(0).Text
                    cmdSQL.ExecuteNonQuery()
                    cmdSQL.CommandText = "INSERT INTO Users_BizLog(id, bizdiv, bizid, bizdate, bizcontents, bizplan, bizrecogn) VALUES(@id, @bizdiv, @bizid, @bizdate, @bizcontents, @bizplan, @bizrecogn) "
                Next
                ' DialogResult is set only after every statement succeeded; on an error the form
                ' stays open and the error is reported.
                DialogResult = DialogResult.OK
            Else
                cmdSQL.ExecuteNonQuery()
                DialogResult = DialogResult.OK
            End If
        Catch se As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, se.Message, se.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub btnUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsers.Click
        Try
            ' The dialog's result is ignored; whatever users are checked when it closes are used
            ' on save.
            If Not frmBizLogUserSelect.Visible Then
                If frmBizLogUserSelect.ShowDialog = DialogResult.OK Then
                End If
            End If
        Catch se As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, se.Message, se.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The user picker is enabled only for the two dispatch types, matching the checks in
    ''' btnOK_Click.
    ''' </summary>
    Private Sub cboBizDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBizDiv.SelectedIndexChanged
        If cboBizDiv.Text = "업무 지시" Or cboBizDiv.Text = "업무 전달" Then
            btnUsers.Enabled = True
        Else
            btnUsers.Enabled = False
        End If
    End Sub
End Class
