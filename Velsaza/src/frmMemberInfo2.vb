' Sets up a member information form: on load it fills the filter combo boxes through
' COMMONFUNCTION, restores three saved option settings, applies date defaults, then disables
' buttons and removes tab pages the current user's permissions do not allow. Only after all of
' that does it mark loading as done and run the first member list refresh. Mouse movement over the
' form resets the shared LOCK_CURRENT_MINUTES counter.
Imports ValreTra

Partial Public Class frmMemberInfo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays False while Load fills lists and applies defaults, and becomes True only just before
    ''' the first list refresh.
    ''' </summary>
    Private FormLoadComplete As Boolean

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents cboSubjectList As System.Windows.Forms.ComboBox
    Friend WithEvents ucMemberRemove As ValreTra.NControlButtons
    Friend WithEvents ucMemberEnd As ValreTra.NControlButtons
    Friend WithEvents ucMemberModify As ValreTra.NControlButtons
    Friend WithEvents ucMemberAdd As ValreTra.NControlButtons
    Friend WithEvents ucPaymentAdd As ValreTra.NControlButtons
    Friend WithEvents ucSubjectAdd As ValreTra.NControlButtons
    Friend WithEvents ucMemberAttend As ValreTra.NControlButtons
    Friend WithEvents ucEmailSend As ValreTra.NControlButtons
    Friend WithEvents ucSMS As ValreTra.NControlButtons
    Friend WithEvents ucExcelOutput As ValreTra.NControlButtons
    Friend WithEvents ucPrint As ValreTra.NControlButtons
    Friend WithEvents cboPayDate As System.Windows.Forms.ComboBox
    Friend WithEvents cboBirthDate As System.Windows.Forms.ComboBox
    Friend WithEvents cboTeacher As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboSchool As System.Windows.Forms.ComboBox
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents ucBillAdd As ValreTra.NControlButtons
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents chkOptionBillView As System.Windows.Forms.CheckBox
    Friend WithEvents cboOptionDay As System.Windows.Forms.ComboBox
    Friend WithEvents chkResetPreDate As System.Windows.Forms.CheckBox
    Friend WithEvents cboSubjectGroup As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The lists are filled before any SelectedIndex is set, because setting an index needs the
    ''' items to exist already.
    ''' </summary>
    Private Sub frmMemberSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Call COMMONFUNCTION.UpdateSubjectGroup(Me.cboSubjectGroup, True)
        Call COMMONFUNCTION.UpdateSubjectList(Me.cboSubjectList, True)
        Call COMMONFUNCTION.fnSetComboTeacher(Me.cboTeacher)
        Call COMMONFUNCTION.UpdateClassList(Me.cboClass)
        Call COMMONFUNCTION.UpdateLevelList(Me.cboLevel)
        Call COMMONFUNCTION.fnsetcomboSchool(Me.cboSchool)
        Call COMMONFUNCTION.UpdateEndReason(Me.cboEndReason)

        ' Each setting is read by name with a fallback, for example index 2 when MemberOptionDay
        ' is absent; CInt and CBool throw if a stored value cannot be converted.
        Me.cboOptionDay.SelectedIndex = CInt(DBCONN.rk.GetValue("MemberOptionDay", 2))
        Me.chkResetPreDate.Checked = CBool(DBCONN.rk.GetValue("MemberOptionPreDate", True))
        Me.chkOptionBillView.Checked = CBool(DBCONN.rk.GetValue("MemberOptionPreDay", False))

        Me.cboSchool.SelectedIndex = 0
        ' Month 1 to 12 maps to index 0 to 11, so March selects index 2.
        Me.cboBirthDate.SelectedIndex = Now.Month - 1
        ' The day is used with no minus one, so the 31st needs at least 32 items or the assignment
        ' throws.
        Me.cboPayDate.SelectedIndex = Now.Day

        ' 권한에 따른 옵션 사용여부 결정
        If PERMIT_LEVEL < 0 Then
            Me.ucMemberAdd.Enabled = False '* 등록
            Me.ucSubjectAdd.Enabled = False '* 과목 추가
        End If

        ' A negative level fails both checks and loses add as well; level 0 keeps add but loses
        ' modify, end and remove.
        If PERMIT_LEVEL < 1 Then
            Me.ucMemberModify.Enabled = False '* 수정
            Me.ucMemberEnd.Enabled = False '* 만료
            Me.ucMemberRemove.Enabled = False '* 삭제
        End If

        If PERMIT_MEMBERPAY = False Then
            Me.ucPaymentAdd.Enabled = False  '* 수납
            Me.ucBillAdd.Enabled = False
            ' Disposing the pages takes them off the form entirely rather than hiding them.
            Me.TabPage1.Dispose()
            Me.TabPage8.Dispose()
            Me.TabPage5.Dispose()
        End If

        ' These permissions are assigned directly, so they can enable as well as disable, unlike
        ' the checks above, which only disable.
        Me.ucMemberAttend.Enabled = PERMIT_ATTEND '* 출결
        Me.ucExcelOutput.Enabled = PERMIT_EXCEL '* 엑셀
        Me.ucEmailSend.Enabled = PERMIT_EMAIL '* 이메일
        Me.ucSMS.Enabled = PERMIT_SMS '* SMS
        Me.ucPrint.Enabled = PERMIT_PRINT '* 출력


        Me.FormLoadComplete = True

        ' The flag is set first, so this refresh runs with loading already marked complete.
        UpdateMemberListAll()
    End Sub

    Private Sub HookingInit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Only fires while the pointer is over the form's own surface, not over child controls
        ' covering it.
        LOCK_CURRENT_MINUTES = 0
    End Sub
End Class
