Imports System.Data.SqlClient

Partial Public Class frmUserAdd2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RemoveCareer and btnPre_Click share this one connection and command. Each opens it and
    ''' closes it in Finally, so neither can run while the other holds it open.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    ''' <summary>0 adds an account, 1 edits the one given by idx or UserId.</summary>
    Public ActionCode As Integer = 0
    ''' <summary>Index of cboTeacherDiv preset for a new account (0 = 선생님).</summary>
    Public TeacherDiv As Integer = 0
    ''' <summary>
    ''' In edit mode, idx identifies the account. ActionCode 0 with idx 0 is a new account not yet
    ''' saved, and CanEditCareer blocks that case.
    ''' </summary>
    Public idx As Integer = 0
    Public UserId As String = ""
    Dim Educard As String = ""
    Dim Realcard As String = ""
    ''' <summary>
    ''' Stays False while an account is being loaded, so the dtpAction handler does not reload
    ''' during that time.
    ''' </summary>
    Dim FormLoadComplete As Boolean = False

#Region " 경력 / 자격증 "
    ''' <summary>
    ''' Career and licence entries share Users_Career, keyed by no. The two kinds differ only in
    ''' their field specs and in the c_div value fixed below.
    ''' </summary>
    Private Function CareerEditor(ByVal sDiv As String) As frmConfigItemAdd
        Dim frm As frmConfigItemAdd
        If sDiv = "경력" Then
            frm = New frmConfigItemAdd("경력", "Users_Career", "no", "c_title;경력(근무처);T;1", "c_sdate;시작일;D;1", "c_edate;종료일;D;1", _
                                       "c_class;담당;T;0", "c_business;업무;T;0", "c_salay;급여;T;0")
        Else
            frm = New frmConfigItemAdd("자격증", "Users_Career", "no", "c_title;자격증;T;1", "l_level;등급;T;0", "l_regdate;취득일;D;1", "l_publish;발행기관;T;0")
        End If
        ' The fixed values tie every entry made in the editor to this account's ID and to the
        ' chosen kind.
        frm.FixedValues("id") = txtID.Text
        frm.FixedValues("c_div") = sDiv
        Return frm
    End Function

    ''' <summary>
    ''' The key is read from the last subitem of the first selected row. With nothing selected it
    ''' shows a message and returns 0, which every caller treats as "do nothing".
    ''' </summary>
    Private Function CareerKey(ByVal lv As ListView) As Integer
        If lv.SelectedItems.Count = 0 Then MsgBox("항목을 먼저 선택하세요.", MsgBoxStyle.Exclamation) : Return 0
        Return CInt(lv.SelectedItems(0).SubItems(lv.SelectedItems(0).SubItems.Count - 1).Text)
    End Function

    Private Function CanEditCareer() As Boolean
        ' Rejects an empty ID and an unsaved new account, which has no row yet for the entries to
        ' belong to.
        If txtID.Text.Trim.Length = 0 Or (ActionCode = 0 And idx = 0) Then
            MsgBox("사용자 입력 후 다시 입력하세요.", MsgBoxStyle.Information)
            Return False
        End If
        ' Keeps UserId in step with the ID box before the editor runs and the lists reload.
        UserId = txtID.Text
        Return True
    End Function

    Private Sub btnCareerAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCareerAdd.Click
        ' The list is reloaded only when the editor closes with OK.
        If CanEditCareer() AndAlso CareerEditor("경력").ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ReturnCareerInfo()
    End Sub
    Private Sub btnCareerModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCareerModify.Click, lvCareer.DoubleClick
        Dim k As Integer = CareerKey(lvCareer)
        ' The selection is checked first, so its message comes before the account check.
        If k = 0 OrElse Not CanEditCareer() Then Exit Sub
        Dim frm As frmConfigItemAdd = CareerEditor("경력")
        frm.Idx = k
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ReturnCareerInfo()
    End Sub
    Private Sub btnCareerRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCareerRemove.Click
        If RemoveCareer(CareerKey(lvCareer)) Then ReturnCareerInfo()
    End Sub
    Private Sub btnLicenseAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseAdd.Click
        If CanEditCareer() AndAlso CareerEditor("자격증").ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ReturnLicenseInfo()
    End Sub
    Private Sub btnLicenseModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseModify.Click, lvLicense.DoubleClick
        Dim k As Integer = CareerKey(lvLicense)
        If k = 0 OrElse Not CanEditCareer() Then Exit Sub
        Dim frm As frmConfigItemAdd = CareerEditor("자격증")
        frm.Idx = k
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ReturnLicenseInfo()
    End Sub
    Private Sub btnLicenseRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicenseRemove.Click
        If RemoveCareer(CareerKey(lvLicense)) Then ReturnLicenseInfo()
    End Sub

    Private Function RemoveCareer(ByVal k As Integer) As Boolean
        If k = 0 Then Return False
        ' Answering No cancels the delete and leaves the list as it is.
        If MsgBox("선택한 항목을 삭제하시겠습니까?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False
        Try
            ' On any error the failure is reported and the function returns False, so the caller
            ' skips the reload. Finally always closes the shared connection.
            strConn.Open()
            cmdSQL.CommandText = "DELETE FROM Users_Career WHERE no=@no "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@no", SqlDbType.Int).Value = k
            cmdSQL.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
        End Try
    End Function
#End Region

#Region " 과목 권한 "
    Private Sub chkSubjectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubjectAll.CheckedChanged
        ' Checking "all" ticks every item and locks the list. Unchecking it only unlocks the list
        ' and leaves each tick as it was.
        If chkSubjectAll.Checked Then
            For Each item As ListViewItem In lvSubject.Items
                item.Checked = True
            Next
        End If
        lvSubject.Enabled = Not chkSubjectAll.Checked
    End Sub

    Private Sub lvSubject_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lvSubject.ItemCheck
        ' Clears the "all" box when an item is being unchecked while the list is enabled.
        If e.NewValue = CheckState.Unchecked And chkSubjectAll.Checked And lvSubject.Enabled Then chkSubjectAll.Checked = False
    End Sub

    Private Sub cmSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmSelectAll.Click, cmUnselectAll.Click, cmInvertAll.Click
        For Each item As ListViewItem In lvSubject.Items
            ' Invert flips each item; otherwise each item is set True for Select All and False for
            ' Unselect All.
            item.Checked = IIf(sender Is cmInvertAll, Not item.Checked, sender Is cmSelectAll)
        Next
    End Sub
#End Region

#Region " 급여 입력 "
    Private Sub txtPrice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txtPriceBase.GotFocus, txtPriceAdd1.GotFocus, txtPriceAdd2.GotFocus, txtPriceAdd3.GotFocus, txtPriceAdd4.GotFocus, txtPriceAdd5.GotFocus
        Dim txt As TextBox = sender
        ' Removes the commas on entry so the number can be edited, and selects the text so typing
        ' replaces it.
        txt.Text = NControlLibrary.NPASS.FormatInteger(txt.Text)
        txt.SelectAll()
    End Sub

    Private Sub txtPrice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtPriceBase.KeyPress, txtPriceAdd1.KeyPress, txtPriceAdd2.KeyPress, txtPriceAdd3.KeyPress, txtPriceAdd4.KeyPress, txtPriceAdd5.KeyPress
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back) Then e.Handled = True
    End Sub

    Private Sub txtPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles txtPriceBase.Leave, txtPriceAdd1.Leave, txtPriceAdd2.Leave, txtPriceAdd3.Leave, txtPriceAdd4.Leave, txtPriceAdd5.Leave
        Dim txt As TextBox = sender
        ' On leaving, the text is parsed to an integer and shown with commas, so "1500000" becomes
        ' "1,500,000".
        txt.Text = NControlLibrary.NPASS.FormatComma(NControlLibrary.NPASS.FormatInteger(txt.Text))
    End Sub
#End Region

    ''' <summary>Moves to the previous or next account (by no) and shows it.</summary>
    Private Sub btnPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPre.Click, btnNext.Click
        Dim nextNo As Object = Nothing
        Try
            strConn.Open()
            ' The query looks for the nearest no below the current idx, or above it for Next.
            ' Having no neighbour gives NULL, which arrives as DBNull.
            cmdSQL.CommandText = IIf(sender Is btnPre, "SELECT MAX(no) FROM Users WHERE no<@idx ", "SELECT MIN(no) FROM Users WHERE no>@idx ")
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@idx", SqlDbType.Int).Value = idx
            nextNo = cmdSQL.ExecuteScalar()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        ' A failed query also leaves nextNo as Nothing, so it shows the same first/last message.
        If nextNo Is Nothing OrElse IsDBNull(nextNo) Then
            MsgBox(IIf(sender Is btnPre, "처음", "마지막") & " 사용자입니다.", MsgBoxStyle.Information) : Exit Sub
        End If
        ' Switches to editing the neighbouring account. UserId is cleared so the previous
        ' account's ID is not carried over.
        idx = CInt(nextNo) : UserId = "" : ActionCode = 1
        ' Blocks dtpAction_ValueChanged until all five reloads have finished.
        FormLoadComplete = False
        txtID.ReadOnly = True
        GetMemberInfo()
        ReturnAttendInfo()
        ReturnActionInfo()
        ReturnCareerInfo()
        ReturnLicenseInfo()
        FormLoadComplete = True
    End Sub

    Private Sub dtpAction_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpAction.ValueChanged
        ' Reloads the action list for the picked date, but only in edit mode once loading is done.
        If FormLoadComplete And ActionCode = 1 Then ReturnActionInfo()
    End Sub
End Class
