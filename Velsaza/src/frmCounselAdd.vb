' Creates or edits one counselling record for the member whose code the caller puts in MemberCode.
' An idx above zero selects an existing record, and an idx of zero means a new one. On load, the
' form reads the member's name and reservation fields and collects the categories already in use.
' It then either loads the chosen record or shows the member's latest visible counselling entry
' for reference. OK sends every field and idx to SP_INSERT_Member_Counsel and closes the dialog
' when the scalar result is positive. Each handler opens and closes the shared connection and
' command itself.
Option Explicit On

Imports System.Data.sqlclient

Public Class frmCounselAdd

	''' <summary>
	''' Created once per form. Each handler opens it and closes it in Finally, so the shared command
	''' below can be reused from one handler to the next.
	''' </summary>
	Private strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
	''' <summary>
	''' Reused for every query, so each use clears Parameters first; otherwise the previous query's
	''' parameters would still be attached.
	''' </summary>
	Private cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand
	Private dr As SqlClient.SqlDataReader

    ''' <summary>
    ''' Load reads this value, so the caller must set it before the form is shown.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' Zero means a new record. Any positive value is the key of the record to load and update.
    ''' </summary>
    Public idx As Integer = 0
    Dim strUserId As String = ""

	Private Sub frmCounselAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        strUserId = LOGIN_USER_ID
        ' The Tag holds the view-mode code used in the permission check. It is overwritten with
        ' the stored ViewMode when a record loads.
        cboView.Tag = LOGIN_USER_ID

        cboTeacher.Items.Add(ACA_PD_NAME)

        Call fnSetComboTeacher(cboTeacher)
        Call lfnSetComboView(cboView)

        ' Default teacher for a new record. Editing replaces it with the stored c_teacher.
        cboTeacher.Text = LOGIN_USER_NAME

        Try
            Me.Cursor = Cursors.WaitCursor

            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.Text
                .CommandText = "SELECT Name, CounselReserve, CounselDate FROM Member WHERE Code=@Code "
                With .Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With
                dr = .ExecuteReader()
                If dr.HasRows Then
                    Do While dr.Read
                        txtCode.Text = MemberCode
                        txtName.Text = dr("Name")
                        ' Setting Checked raises CheckedChanged, which sets the date to regdate
                        ' plus seven days. The stored CounselDate must be assigned after it, or
                        ' that default would overwrite it.
                        chkCounselReserve.Checked = dr("CounselReserve")
                        dtpCounselDate.Value = dr("CounselDate")
                    Loop
                End If
                dr.Close()

				.CommandType = CommandType.Text
                .CommandText = "SELECT DISTINCT c_div FROM Member_Counsel "
                dr = .ExecuteReader()
                If dr.HasRows Then
                    Do While dr.Read
                        ' Skips values already present, such as entries placed in the list
                        ' beforehand, so each category appears once.
                        If cboCounselDiv.Items.Contains(dr("c_div")) = False Then cboCounselDiv.Items.Add(dr("c_div"))
                    Loop
                End If
                dr.Close()

                If idx > 0 Then
                    grpRecentCounsel.Visible = False
                    ' The reference group is hidden when editing, so the form is shortened to the
                    ' smallest height.
                    Me.Size = New Size(560, 488)

                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "SP_SELECT_Member_Counsel"
                    With .Parameters
                        .Clear()
                        .Add("@idx", SqlDbType.VarChar).Value = idx
                    End With
                    dr = .ExecuteReader()
                    If dr.HasRows Then
                        Do While dr.Read
                            cboCounselDiv.Text = dr("c_div")
                            cboCounselHow.Text = dr("c_how")
                            cboTeacher.Text = dr("c_teacher")
                            cboTeacher.Tag = dr("c_teacher")
							dtpRegdate.Value = dr("regdate")
                            txtCounsel.Text = dr("c_counsel")
                            txtResult.Text = dr("c_result")
                            usvImportant.Value = dr("c_important")
                            chkIsView.Checked = dr("c_isview")

                            ' Maps the stored code, such as "B", to the index of the matching
                            ' clsMyList entry filled by lfnSetComboView.
                            cboView.SelectedIndex = COMMONFUNCTION.fnCodeToComboIndex(cboView, dr("ViewMode"))
                            cboView.Tag = dr("ViewMode")
                            strUserId = dr("UserID")
                        Loop
                    End If

                    ' Saving is allowed when the record's mode is A (everyone may edit), when the
                    ' current user owns it, or when the user is an admin. Modes B and C leave the
                    ' button disabled for other users.
                    If cboView.Tag = "A" Or strUserId = LOGIN_USER_ID Or IS_ADMIN_USER Then
                        btnOK.Enabled = True
                    Else
                        btnOK.Enabled = False
                    End If

                    dr.Close()
                Else
                    grpRecentCounsel.Visible = True
                    Me.Size = New Size(560, 664)

                    .CommandType = CommandType.Text
                    ' Picks the newest record this user may see. That covers records with no mode,
                    ' the user's own records, and modes A or B, and admins see all of them. TOP 1
                    ' combined with regdate DESC keeps only the latest one.
                    .CommandText = "SELECT TOP 1 c_counsel, regdate FROM Member_Counsel " & _
                                   "WHERE code=@code AND (ViewMode IS NULL OR UserID=@UserID OR ViewMode IN ('A', 'B') OR @IsAdmin =1) " & _
                                   "ORDER BY regdate DESC "
                    With .Parameters
                        .Clear()
                        .Add("@code", SqlDbType.VarChar).Value = MemberCode
                        .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                        .Add("@IsAdmin", SqlDbType.Bit).Value = IS_ADMIN_USER
                    End With
                    dr = .ExecuteReader()
                    If dr.HasRows Then
                        Do While dr.Read
                            txtRecentDate.Text = CDate(dr("regdate")).ToString("yyyy년 MM월 dd일")
                            txtRecenCounsel.Text = dr("c_counsel")
                        Loop
                    Else
                        ' With no visible earlier record, the group is hidden and the form uses
                        ' the middle height, 512 instead of 664.
                        grpRecentCounsel.Visible = False
                        Me.Size = New Size(560, 512)
                    End If
                    dr.Close()
                End If
            End With
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' These defaults run after the Try block, so they apply even if loading failed.
        ' SelectedIndex 0 requires each combo to already hold at least one item.
        If idx = 0 Then
            cboCounselDiv.SelectedIndex = 0
            cboCounselHow.SelectedIndex = 0
            dtpRegdate.Value = Now
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtCounsel.Text.Trim.Length = 0 Then
            MsgBox("상담 내용을 입력하세요.", vbExclamation)
            Exit Sub
        End If

        ' The warning appears only when a non-admin edits an existing record whose teacher differs
        ' from the login name. New records skip this check.
        If cboTeacher.Text <> LOGIN_USER_NAME And idx > 0 And IS_ADMIN_USER = False Then
            If MsgBox("로그인 아이디가 상담선생님이 아닙니다. 계속 하시겠습니까?", vbYesNo + vbQuestion) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Dim ReturnValue As Integer = 0

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            With cmdSQL
                .CommandType = CommandType.StoredProcedure
                .CommandText = "SP_INSERT_Member_Counsel"
                With .Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@idx", SqlDbType.Int).Value = idx
                    .Add("@c_div", SqlDbType.VarChar).Value = cboCounselDiv.Text
                    .Add("@c_how", SqlDbType.VarChar).Value = cboCounselHow.Text
                    .Add("@c_counsel", SqlDbType.Text).Value = txtCounsel.Text
                    .Add("@c_result", SqlDbType.Text).Value = txtResult.Text
                    .Add("@c_teacher", SqlDbType.VarChar).Value = cboTeacher.Text
                    .Add("@c_isview", SqlDbType.Bit).Value = chkIsView.Checked
                    .Add("@c_important", SqlDbType.Int).Value = usvImportant.Value
                    .Add("@regdate", SqlDbType.DateTime).Value = dtpRegdate.Value
                    .Add("@counselreserve", SqlDbType.Bit).Value = chkCounselReserve.Checked
                    .Add("@counseldate", SqlDbType.DateTime).Value = dtpCounselDate.Value

                    .Add("@UserID", SqlDbType.VarChar).Value = strUserId
                    ' Sends the code of the selected entry, which is A, B or C.
                    .Add("@ViewMode", SqlDbType.VarChar).Value = CType(cboView.SelectedItem, clsMyList).CodeData
                End With
                ' The scalar Object is converted implicitly to Integer. A positive value counts as
                ' success, and any other value is passed to ErrorReports.
                ReturnValue = .ExecuteScalar()

                If ReturnValue > 0 Then
                    If idx = 0 Then
                        Call COMMONFUNCTION.fnAddWorking("상담 기록 입력(" + MemberCode + "/" + txtName.Text + ")")
                    Else
                        Call COMMONFUNCTION.fnAddWorking("상담 기록 수정(" + MemberCode + "/" + txtName.Text + ")")
                    End If
                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    COMMONFUNCTION.ErrorReports(Me.Text, "SP_INSERT_Member_Counsel", ReturnValue)
                End If
            End With
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Handles Click rather than CheckedChanged. Unchecking the box in code does not raise Click,
    ''' so the prompt does not repeat.
    ''' </summary>
    Private Sub chkIsView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIsView.Click
        If chkIsView.Checked Then
            If MsgBox("홈스쿨에서 상담 내용을 확인할 수가 있습니다." & vbCrLf & "계속 하시겠습니까?", vbYesNo + vbQuestion) = vbNo Then
                chkIsView.Checked = False
            End If
        End If
    End Sub

    Private Sub chkCounselReserve_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCounselReserve.CheckedChanged
        If chkCounselReserve.Checked Then
            dtpCounselDate.Enabled = True
            ' The follow-up date defaults to one week after the counselling date. For example, a
            ' regdate of the 3rd gives the 10th.
            dtpCounselDate.Value = dtpRegdate.Value.AddDays(7)
        Else
            dtpCounselDate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the three view modes. Their codes A, B and C are what the permission check, the
    ''' reference query and the save parameter compare against.
    ''' </summary>
    Private Sub lfnSetComboView(ByVal cboCombo As ComboBox)
        Try
            With cboCombo.Items
                .Clear()
                .Add(New clsMyList("전체보기(모두수정가능)", "A"))
                .Add(New clsMyList("전체보기(나만수정가능)", "B"))
                .Add(New clsMyList("나만보기", "C"))
            End With

            ' New records default to mode A, where anyone can view and edit.
            cboCombo.SelectedIndex = 0

        Catch E As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, E)
        End Try
    End Sub

End Class
