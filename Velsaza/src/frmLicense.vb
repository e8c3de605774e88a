' Records a new license entry for one member or edits an existing one. On load the form fills the
' title list from existing license titles, shows the member's name and Jumin, and prefills the
' bonus from the member's level. When Idx is positive it then overwrites the controls with the
' stored license row. Saving sends every field to SP_SET_MEMBER_LICENSE and can optionally grant a
' one-time point award. Load, ReturnMemberInfo and btnOK_Click share one connection, command and
' reader, so each opens, uses and closes them in turn, and parameters are cleared before every
' command.
Imports System.Data.SqlClient
Public Class frmLicense

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opened inside each Try and closed in each Finally, so the three database routines must run
    ''' one after another and never overlap.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Reused by every query in the form, so it is closed after each read before the command runs
    ''' again.
    ''' </summary>
    Dim dr As SqlDataReader

    ''' <summary>
    ''' MemberCode must be set before the form is shown, because every query in Load filters on it.
    ''' </summary>
    Public MemberCode As String = "", Idx As Integer = 0        'Idx = 0 이면 신규 등록 모드, Idx <> 0 이면 Idx에 해당하는 자격증 모드

    '=======================================================================================================================
    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        ' Saving is allowed for any permit level of zero or more; the form still opens and loads
        ' data for lower levels.
        btnOK.Enabled = VARS.PERMIT_LEVEL >= 0

        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Builds the title suggestions from titles already stored, so each title appears once;
            ' there is no ORDER BY, so the list follows whatever order the server returns.
            cmdSQL.CommandText = "SELECT DISTINCT LicenseTitle FROM Member_License "

            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                Do While dr.Read
                    cboLicenseTitle.Items.Add(dr(0))
                Loop
            End If

            dr.Close()

            '========= 학생 정보 불러오기 ===================
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_INFO "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With

            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                ' If the procedure returns several rows, the last one wins; if it returns none,
                ' name and Jumin stay empty and the code box is never filled.
                Do While dr.Read
                    txtCode.Text = MemberCode
                    txtName.Text = dr("Name")
                    txtJumin.Text = dr("Jumin")

                Loop
            End If
            dr.Close()

            cmdSQL.CommandType = CommandType.Text

            'bonus
            cmdSQL.CommandText = "SELECT ISNULL(BonusPointLicense, 0) BonusPointLicense FROM Level A JOIN Member B ON A.LevelName=B.Level WHERE B.Code=@Code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With

            ' ISNULL turns a level with no bonus into 0. If the member or level is not found,
            ' ExecuteScalar returns Nothing and CInt gives 0 as well.
            txtBonusPointLicense.Text = CInt(cmdSQL.ExecuteScalar)

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' Setting index 0 raises cboLicenseDiv_SelectedIndexChanged, which enables the status box
        ' and disables the publish date, as any index other than 3 does.
        cboLicenseDiv.SelectedIndex = 0
        cboLicenseStatus.SelectedIndex = 0

        dtpRegdate.Value = Now()
        dtpTestDate.Value = Now()
        dtpAnnDate.Value = Now()
        dtpPubdate.Value = Now()

        ' Runs after the defaults above, so in edit mode the stored values replace the
        ' current-date defaults.
        If Idx > 0 Then ReturnMemberInfo()

    End Sub
    '=======================================================================================================================


    Private Sub ReturnMemberInfo()      '수정 모드로 들어왔을 경우 선택된 자격증 정보를 컨트롤에 뿌려준다

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_INFO_LICENSE"
            With cmdSQL.Parameters
                .Clear()

                .Add("@Idx", SqlDbType.Int).Value = Idx

            End With
            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                While dr.Read

                    cboLicenseDiv.Text = dr("LicenseDiv")
                    cboLicenseStatus.Text = dr("PubDecide")
                    txtLicenseNum.Text = dr("LicenseNum")
                    cboLicenseTitle.Text = dr("LicenseTitle")
                    cboLicenseLevel.Text = dr("LicenseLevel")
                    txtLicensePlace.Text = dr("LicensePlace")
                    dtpRegdate.Value = dr("RegDate")
                    dtpTestDate.Value = dr("TestDate")
                    dtpAnnDate.Value = dr("AnnDate")
                    dtpPubdate.Value = dr("PubDate")
                    txtMemo.Text = dr("Memo")
                    txtBonusPointLicense.Text = dr("BonusPointLicense")
                    ' This only ever checks the box. Checking it raises its CheckedChanged, which
                    ' clears chkPointDepot1 and enables the bonus box.
                    If dr("BonusEveryPayment") Then chkPointDepotEvery.Checked = True

                End While
            End If

            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
        ' In edit mode the one-time award is cleared and locked, so saving an existing license
        ' cannot grant the bonus again through the AddPoint call in btnOK_Click.
        chkPointDepot1.Checked = False
        chkPointDepot1.Enabled = False

    End Sub

    '=======================================================================================================================
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The title is the only field checked here; all other fields are sent as they are.
        If cboLicenseTitle.Text.Trim.Length = 0 Then
            MsgBox("자격증 종류를 입력하세요.", MsgBoxStyle.Exclamation)
            cboLicenseTitle.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SET_MEMBER_LICENSE"
            With cmdSQL.Parameters
                .Clear()
                ' Idx is sent unchanged; the messages below treat 0 as a new record and any other
                ' value as an edit.
                .Add("@Idx", SqlDbType.Int).Value = Idx
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Name", SqlDbType.VarChar).Value = txtName.Text
                .Add("@Jumin", SqlDbType.VarChar).Value = txtJumin.Text
                .Add("@LicenseDiv", SqlDbType.VarChar).Value = cboLicenseDiv.Text
                .Add("@LicenseTitle", SqlDbType.VarChar).Value = cboLicenseTitle.Text
                .Add("@LicenseLevel", SqlDbType.VarChar).Value = cboLicenseLevel.Text
                .Add("@LicenseNum", SqlDbType.VarChar).Value = txtLicenseNum.Text
                .Add("@LicensePlace", SqlDbType.VarChar).Value = txtLicensePlace.Text
                .Add("@PubDecide", SqlDbType.VarChar).Value = cboLicenseStatus.Text
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = dtpRegdate.Value
                .Add("@TestDate", SqlDbType.SmallDateTime).Value = dtpTestDate.Value
                .Add("@AnnDate", SqlDbType.SmallDateTime).Value = dtpAnnDate.Value
                .Add("@PubDate", SqlDbType.SmallDateTime).Value = dtpPubdate.Value
                .Add("@Memo", SqlDbType.VarChar).Value = txtMemo.Text
                ' The text is converted to an integer only when the command executes, so empty or
                ' non-numeric text fails there and is reported by the Catch, leaving the dialog
                ' open.
                .Add("@BonusPointLicense", SqlDbType.Int).Value = txtBonusPointLicense.Text
                .Add("@BonusEveryPayment", SqlDbType.Bit).Value = chkPointDepotEvery.Checked
            End With

            cmdSQL.ExecuteNonQuery()

            ' Val reads the leading number, so "12.7" becomes 12.7 and CInt rounds it to 13. The
            ' license is already saved at this point, so if AddPoint throws, the record stays but
            ' DialogResult is not set.
            If chkPointDepot1.Checked Then COMMONFUNCTION.AddPoint(MemberCode, CInt(Val(txtBonusPointLicense.Text)), "자격증 보너스", Now())

            If Idx = 0 Then
                ShowMsg("자격증 정보가 등록되었습니다.", 2)
                fnAddWorking("자격증 등록(" & MemberCode & "/" & cboLicenseTitle.Text & ")")
            Else
                ShowMsg("자격증 정보가 수정되었습니다.", 2)
                fnAddWorking("자격증 정보 수정(" & MemberCode & "/" & cboLicenseTitle.Text & ")")
            End If

            ' Setting DialogResult closes a modal form and tells the caller the save succeeded.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            ' Finally still runs after this Exit Sub, so the connection and cursor are restored.
            Exit Sub
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    '=======================================================================================================================
    Private Sub cboLicenseDiv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLicenseDiv.SelectedIndexChanged
        ' Index 3 swaps which inputs apply: the publish date is enabled and the status is
        ' disabled; every other index does the reverse.
        Select Case cboLicenseDiv.SelectedIndex
            Case 3
                lblLicenseStatus.Enabled = False
                cboLicenseStatus.Enabled = False
                lblPubdate.Enabled = True
                dtpPubdate.Enabled = True
            Case Else
                lblLicenseStatus.Enabled = True
                cboLicenseStatus.Enabled = True
                lblPubdate.Enabled = False
                dtpPubdate.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' The two award boxes exclude each other. Clearing the other box raises its own handler, and
    ''' either handler enables the bonus amount only while at least one box is checked.
    ''' </summary>
    Private Sub chkPointDepot1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPointDepot1.CheckedChanged
        If chkPointDepot1.Checked Then chkPointDepotEvery.Checked = False

        If chkPointDepot1.Checked Or chkPointDepotEvery.Checked Then
            txtBonusPointLicense.Enabled = True
        Else
            txtBonusPointLicense.Enabled = False
        End If
    End Sub

    Private Sub chkPointDepotEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPointDepotEvery.CheckedChanged
        If chkPointDepotEvery.Checked Then chkPointDepot1.Checked = False

        If chkPointDepot1.Checked Or chkPointDepotEvery.Checked Then
            txtBonusPointLicense.Enabled = True
        Else
            txtBonusPointLicense.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Backspace (8), Delete (127), "." and characters that Char.IsNumber accepts pass through;
    ''' every other key is swallowed. Allowing "." lets decimals reach the Val call in btnOK_Click.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonusPointLicense.KeyPress
        '숫자만 인식하는 로직 구현
        If ((e.KeyChar = ChrW(8)) Or (e.KeyChar = ChrW(127)) Or (e.KeyChar = ".")) = True Then
        Else
            If Char.IsNumber(e.KeyChar) = True Then
            Else
                e.Handled = True
            End If
        End If
    End Sub


End Class
