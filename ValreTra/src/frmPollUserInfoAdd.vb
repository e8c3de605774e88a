' Collects a survey respondent's name, mobile number, sex, age band and, optionally, address, then
' inserts them through a stored procedure that returns the new respondent index. The constructor
' fixes the poll index, the user ID and whether an address is required. Load fills the age list.
' btnOK validates the fields, inserts the record, keeps the returned index and closes with OK,
' while btnSearchZip fills the zip code and first address line from a lookup dialog. Callers read
' fnGetUserIdx after the dialog returns OK.
Imports System.Data.SqlClient

Public Class frmPollUserInfoAdd

    Private intPollIdx As Integer = 0
    Private intUserIdx As Integer = 0
    Private strUserId As String = ""
    Private blnAddress As Boolean = True

    Public Sub New(ByVal InPollIdx As Integer _
                    , ByVal InUserID As String)
        ' Delegates to the three-argument constructor with the address required, so the address
        ' checks in btnOK_Click are on by default.
        MyClass.New(InPollIdx, InUserID, True)
    End Sub

    Public Sub New(ByVal InPollIdx As Integer _
                    , ByVal InUserID As String _
                    , ByVal inAddressTF As Boolean)
        MyBase.New()
        Call Me.InitializeComponent()
        intPollIdx = InPollIdx
        strUserId = InUserID
        blnAddress = inAddressTF
    End Sub

    Private Sub frmPollUserInfoAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.cboAge.Items.Add(New CodeItems("10대", "10"))
        Me.cboAge.Items.Add(New CodeItems("20대", "20"))
        Me.cboAge.Items.Add(New CodeItems("30대", "30"))
        Me.cboAge.Items.Add(New CodeItems("40대", "40"))
        Me.cboAge.Items.Add(New CodeItems("50대 이상", "50"))
        ' Preselects the first band so fnCodeCurrentCode has a selection; leaving it unchanged
        ' sends "10".
        Me.cboAge.SelectedIndex = 0
        If Not blnAddress Then
            Me.lblNotify.Visible = False
        End If

    End Sub

    Public Function fnGetUserIdx() As Integer
        ' Stays 0 until an insert in btnOK_Click succeeds, so read it only after the dialog
        ' returned OK.
        Return intUserIdx
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If Me.txtUserName.Text.Length = 0 Then
            MsgBox("설문자의 이름을 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtUserName.Focus()
            Exit Sub
        End If

        ' Only the digits are checked, so a field holding nothing but separators counts as empty;
        ' the insert below sends the form with symbols.
        If Me.txtUserMobile.fnGetOnlyNumber.Length = 0 Then
            MsgBox("설문자의 연락처를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Me.txtUserMobile.Focus()
            Exit Sub
        End If

        ' When no address is required, the zip and address fields are still sent to the procedure
        ' even if empty.
        If blnAddress Then
            If Me.txtAddress1.Text.Length = 0 Then
                MsgBox("설문자의 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                ' Focus goes to the search button because txtAddress1 is filled from the zip
                ' lookup in btnSearchZip_Click.
                Me.btnSearchZip.Focus()
                Exit Sub
            End If
            If Me.txtAddress2.Text.Length = 0 Then
                MsgBox("설문자의 주소를 입력하여 주세요.", MsgBoxStyle.Exclamation)
                Me.txtAddress2.Focus()
                Exit Sub
            End If
        End If

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The scalar result becomes the respondent index; if CInt cannot convert it, the Catch
            ' runs and the dialog stays open.
            intUserIdx = CInt(DBCONN.fnGetExecProcScalar("PJ_TalnemexServerDB..SP_POLL_USER_ANSWER_INSERT" _
                            , New SqlParameter("@PollIdx", intPollIdx) _
                            , New SqlParameter("@UserID", strUserId) _
                            , New SqlParameter("@UserName", Me.txtUserName.Text) _
                            , New SqlParameter("@UserMobile", Me.txtUserMobile.fnGetNumberWithSymbol) _
                            , New SqlParameter("@UserSex", IIf(Me.rdoMale.Checked, "남", "여")) _
                            , New SqlParameter("@UserAge", DF.fnCodeCurrentCode(Me.cboAge)) _
                            , New SqlParameter("@Zip", Me.txtZip.Text) _
                            , New SqlParameter("@Address1", Me.txtAddress1.Text) _
                            , New SqlParameter("@Address2", Me.txtAddress2.Text)))

            ' Setting DialogResult closes a modally shown form; on any exception it is never set,
            ' so the user can retry.
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception

            Call DF.fnErrorReportNcontrol(Me.Text, ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub btnSearchZip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchZip.Click

        Try

            ' A separate connection is handed to frmZip and disposed of together with it when the
            ' lookup ends.
            Using conZip As SqlConnection = New SqlConnection(DBCONN.ConnectionString)
                Using frm As frmZip = New frmZip(conZip, "", "", "")
                    If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Me.txtZip.Text = frm.fnGetZip
                        Me.txtAddress1.Text = frm.fnGetAddress
                        Me.txtAddress2.Focus()
                    End If
                End Using
            End Using

        Catch ex As Exception

            Call DF.fnErrorReportNcontrol(Me.Text, ex)

        End Try

    End Sub

End Class
