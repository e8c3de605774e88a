' Sets up the member search form: the load handler fills the filter combos, enables toolbar
' buttons from the permission values in VARS, restores two date filters through rk and shows or
' hides the extra columns. It then runs the first search. UpdateGrid returns without searching
' until isLoaded is set at the end of loading, and it chooses the query by the selected tab. The
' two dates are written back through rk when the form closes.
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class frmMemberSearch
    Inherits System.Windows.Forms.Form

#Region " Load/Unload/Init "
    Private Sub frmMemberSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        UpdateSubjectGroup(cboSubjectGroup, True)
        UpdateSubjectList(cboSubjectList, True)
        fnSetComboTeacher(cboTeacher)
        UpdateClassList(Me.cboClass)
        UpdateLevelList(Me.cboLevel)
        fnSetComboMemberStatus(cboMemberDiv, 0, True)
        fnsetcomboSchool(cboSchool)
        UpdateEndSubjectCombo()

        ' The two thresholds stack: a PERMIT_LEVEL of -1 disables all six buttons, while 0
        ' disables only modify, end and remove.
        If VARS.PERMIT_LEVEL < 0 Then
            Me.ucMemberAdd.Enabled = False
            Me.ucSubjectAdd.Enabled = False
            Me.ucDirectMail.Enabled = False
        End If

        If VARS.PERMIT_LEVEL < 1 Then
            Me.ucMemberModify.Enabled = False
            Me.ucMemberEnd.Enabled = False
            Me.ucMemberRemove.Enabled = False
        End If

        Me.ucPaymentAdd.Enabled = VARS.PERMIT_MEMBERPAY
        Me.ucSMS.Enabled = VARS.PERMIT_SMS
        Me.ucEmailSend.Enabled = VARS.PERMIT_EMAIL
        Me.ucExcelOutput.Enabled = VARS.PERMIT_EXCEL
        Me.ucPrint.Enabled = VARS.PERMIT_PRINT
        Me.ucPreview.Enabled = VARS.PERMIT_PRINT

        ' Setting SelectedIndex to 0 needs each combo to hold at least one item, or it throws
        ' ArgumentOutOfRangeException.
        Me.cboMemberDiv.SelectedIndex = 0

        Me.cboSubjectGroup.SelectedIndex = 0
        Me.cboSchool.SelectedIndex = 0
        Me.cboSimpleStudent.SelectedIndex = 0
        Me.cboSimpleGrade.SelectedIndex = 0
        Me.cboSex.SelectedIndex = 0

        ' Reads back the short-date strings written in frmMemberSearch_Closing, passing six months
        ' before now as the default.
        Me.dtpEndRegDateFrom.Value = rk.GetValue("dtpEndRegDateFrom", Now().AddMonths(-6))
        Me.dtpEndEndDateFrom.Value = rk.GetValue("dtpEndEndDateFrom", Now().AddMonths(-6))

        ' Titles are checked in order, and the first empty one hides its column and every later
        ' one at width 0. For example, with TITLE1 and TITLE2 set and TITLE3 empty, two 80-wide
        ' columns show; with TITLE1 empty, none show even if TITLE2 is set.
        If VARS.ETC_TITLE1.Length = 0 Then
            Me.chAddEtc1.Text = ""
            Me.chAddEtc1.Width = 0
            Me.chAddEtc2.Text = ""
            Me.chAddEtc2.Width = 0
            Me.chAddEtc3.Text = ""
            Me.chAddEtc3.Width = 0
        ElseIf VARS.ETC_TITLE2.Length = 0 Then
            Me.chAddEtc1.Text = VARS.ETC_TITLE1
            Me.chAddEtc1.Width = 80
            Me.chAddEtc2.Text = ""
            Me.chAddEtc2.Width = 0
            Me.chAddEtc3.Text = ""
            Me.chAddEtc3.Width = 0
        ElseIf VARS.ETC_TITLE3.Length = 0 Then
            Me.chAddEtc1.Text = VARS.ETC_TITLE1
            Me.chAddEtc1.Width = 80
            Me.chAddEtc2.Text = VARS.ETC_TITLE2
            Me.chAddEtc2.Width = 80
            Me.chAddEtc3.Text = ""
            Me.chAddEtc3.Width = 0
        Else
            Me.chAddEtc1.Text = VARS.ETC_TITLE1
            Me.chAddEtc1.Width = 80
            Me.chAddEtc2.Text = VARS.ETC_TITLE2
            Me.chAddEtc2.Width = 80
            Me.chAddEtc3.Text = VARS.ETC_TITLE3
            Me.chAddEtc3.Width = 80
        End If

        ' Set only after every combo is filled and selected, so UpdateGrid does nothing before
        ' this point.
        isLoaded = True

        Me.UpdateGrid()
    End Sub

    Private Sub frmMemberSearch_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        rk.SetValue("dtpEndRegDateFrom", Me.dtpEndRegDateFrom.Value.ToShortDateString)
        rk.SetValue("dtpEndEndDateFrom", Me.dtpEndEndDateFrom.Value.ToShortDateString)
    End Sub
#End Region

#Region " Member End Search "
    ''' <summary>
    ''' Shares strConn, cmdSQL and dr with the form's other queries. Finally closes the connection
    ''' even when the read fails.
    ''' </summary>
    Private Sub UpdateEndSubjectCombo()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text

            cmdSQL.CommandText = "SELECT DISTINCT Subject FROM Member_Subject "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read()
                    Me.cboEndSubject.Items.Add(dr(0))
                End While
                ' With no subjects the combo is disabled instead, leaving nothing selected.
                Me.cboEndSubject.SelectedIndex = 0
            Else
                Me.cboEndSubject.Enabled = False
            End If
            dr.Close()
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' Runs after the Try block, whether or not the subject query succeeded.
        Me.cboEndMemberDiv.SelectedIndex = 0
    End Sub

    Private Sub HookingInit(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Any mouse movement over the form resets the lock counter to zero.
        VARS.LOCK_CURRENT_MINUTES = 0
    End Sub
#End Region

#Region " Update Lists "
    Private Sub UpdateList_Academy(ByVal StartKey As String, ByVal EndKey As String)
        Me.UpdateGrid2(StartKey, EndKey)
    End Sub

    Private Sub UpdateGrid()
        If Not Me.isLoaded Then
            Exit Sub
        End If

        ' Only the tbEndSubject tab uses its own query; every other tab runs UpdateGrid2 with
        ' empty start and end keys.
        Select Case Me.tbExt.SelectedTab.Name
            Case "tbEndSubject"
                Me.UpdateGridEndSubject()

            Case Else
                Me.UpdateGrid2("", "")
        End Select

    End Sub

    Private Sub UpdateGrid_(ByVal SearchKey As String)
    End Sub
#End Region

End Class
