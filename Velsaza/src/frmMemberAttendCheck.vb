Imports System.Data.SqlClient

''' <summary>
''' Manual arrival/leave/absence of students (ATTENDCHECK). With a MemberCode the dialog records
''' that one student itself (as AttendCheckMultiMember does for a list) and sends the chosen
''' messages; without one it only returns the choices to the caller.
''' </summary>
Public Class frmMemberAttendCheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code of the student to record. When it is empty, btnOK_Click skips SaveOne and the dialog
    ''' only returns the user's choices through its controls.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' Only the date part is used. Load copies MemberAttendDate.Date into dtpDate, and SaveOne
    ''' combines that day with the chosen times.
    ''' </summary>
    Public MemberAttendDate As Date = Now

    Friend WithEvents dtpDate As New DateTimePicker
    Friend WithEvents chkAttend As New CheckBox
    Friend WithEvents dtpAttend As New DateTimePicker
    Friend WithEvents cboAttendResult As New ComboBox
    Friend WithEvents chkSmsAttend As New CheckBox
    Friend WithEvents chkHome As New CheckBox
    Friend WithEvents dtpHome As New DateTimePicker
    Friend WithEvents cboHomeResult As New ComboBox
    Friend WithEvents chkSmsHome As New CheckBox
    Friend WithEvents chkNoAttend As New CheckBox
    Friend WithEvents txtNoAttendResult As New TextBox
    Friend WithEvents chkSmsNoattend As New CheckBox
    Friend WithEvents chkSchoolBusNotify As New CheckBox
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        MyBase.New()
        Text = "수동 출입 처리"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(420, 190)
        dtpDate.Format = DateTimePickerFormat.Short
        ' The arrival and leave pickers show only hour and minute, with up/down arrows. SaveOne
        ' appends their short time string to the dtpDate day.
        For Each d As DateTimePicker In New DateTimePicker() {dtpAttend, dtpHome}
            d.Format = DateTimePickerFormat.Custom : d.CustomFormat = "HH:mm" : d.ShowUpDown = True
        Next
        cboAttendResult.DropDownStyle = ComboBoxStyle.DropDownList : cboAttendResult.Items.AddRange(New Object() {"출석", "지각"})
        cboHomeResult.DropDownStyle = ComboBoxStyle.DropDownList : cboHomeResult.Items.AddRange(New Object() {"귀가", "조퇴"})
        ' Each combo is a DropDownList with index 0 selected, so it always holds one of its two
        ' items. SaveOne compares against the first item to choose which message to send.
        cboAttendResult.SelectedIndex = 0 : cboHomeResult.SelectedIndex = 0
        chkAttend.Text = "등원" : chkHome.Text = "하원" : chkNoAttend.Text = "결석"
        chkSmsAttend.Text = "문자" : chkSmsHome.Text = "문자" : chkSmsNoattend.Text = "문자"
        chkSchoolBusNotify.Text = "차량 알림"
        ' By default arrival is checked with its message on. The leave message is also
        ' pre-checked, but it stays disabled until chkHome is checked.
        chkAttend.Checked = True : chkSmsAttend.Checked = True : chkSmsHome.Checked = True
        Dim lblDate As New Label
        lblDate.Text = "날짜"
        Place(New Control() {lblDate, dtpDate}, 10)
        Place(New Control() {chkAttend, dtpAttend, cboAttendResult, chkSmsAttend}, 40)
        Place(New Control() {chkHome, dtpHome, cboHomeResult, chkSmsHome}, 70)
        Place(New Control() {chkNoAttend, txtNoAttendResult, chkSmsNoattend, chkSchoolBusNotify}, 100)
        btnOK.Text = "확인" : btnCancel.Text = "취소" : btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Two blank labels fill the first two columns so that OK and Cancel land in the third and
        ' fourth.
        Place(New Control() {New Label, New Label, btnOK, btnCancel}, 150)
        AcceptButton = btnOK : CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Lays controls left to right at height y, each 90x23 and 98 pixels apart, and adds them to
    ''' the form. The columns start at x = 10, 108, 206 and 304, so the fourth column ends at 394,
    ''' inside the 420-wide client area.
    ''' </summary>
    Private Sub Place(ByVal row() As Control, ByVal y As Integer)
        Dim x As Integer = 10
        For Each c As Control In row
            c.Location = New Point(x, y) : c.Size = New Size(90, 23)
            Controls.Add(c)
            x += 98
        Next
    End Sub

    Private Sub frmMemberAttendCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpDate.Value = MemberAttendDate.Date
        ' Both time pickers start at the current time, so an untouched time records the moment the
        ' dialog opened.
        dtpAttend.Value = Now : dtpHome.Value = Now
        ' Runs the enable logic once so the controls match the initial check states before the
        ' user does anything.
        chkAttend_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub chkAttend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttend.CheckedChanged, chkHome.CheckedChanged, chkNoAttend.CheckedChanged
        ' While chkNoAttend is checked, this line clears arrival and leave. Trying to check either
        ' one re-enters this same handler, which clears it again at once, so absence excludes
        ' both.
        If chkNoAttend.Checked Then chkAttend.Checked = False : chkHome.Checked = False
        ' Only these controls follow their boxes: the absence text and message, the result combos,
        ' the leave picker and the leave message. dtpAttend and chkSmsAttend keep their enabled
        ' state.
        txtNoAttendResult.Enabled = chkNoAttend.Checked : chkSmsNoattend.Enabled = chkNoAttend.Checked
        cboAttendResult.Enabled = chkAttend.Checked : cboHomeResult.Enabled = chkHome.Checked
        dtpHome.Enabled = chkHome.Checked
        chkSmsHome.Enabled = chkHome.Checked
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' At least one of arrival, leave or absence must be checked. Otherwise the dialog stays
        ' open with no DialogResult set.
        If Not (chkAttend.Checked Or chkHome.Checked Or chkNoAttend.Checked) Then
            MsgBox("등원, 하원 또는 결석을 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        ' With a MemberCode the record must be saved first. A failed SaveOne leaves the dialog
        ' open, so the user can retry or cancel.
        If MemberCode.Length > 0 AndAlso Not SaveOne() Then Exit Sub
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Calls SP_SET_MEMBER_ATTEND2_2 for MemberCode, then sends the chosen messages. Returns False
    ''' only when opening or executing throws, after ErrorReports has logged it; message results
    ''' never change the return value.
    ''' </summary>
    Private Function SaveOne() As Boolean
        Dim con As New SqlConnection(DBCONN.ConnectionString())
        Dim cmd As SqlCommand = con.CreateCommand
        ' The day is turned into a short date string so that fixed or chosen times can be appended
        ' and parsed back by CDate in the same culture.
        Dim day As String = dtpDate.Value.ToShortDateString
        Try
            con.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_SET_MEMBER_ATTEND2_2"
            With cmd.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                ' @Today and @Absence are fixed times on the chosen day: for a picked day D they
                ' become D 04:00:00 and D 09:00:00, whatever the pickers say.
                .Add("@Today", SqlDbType.DateTime).Value = CDate(day & " 04:00:00")
                .Add("@Absence", SqlDbType.DateTime).Value = CDate(day & " 09:00:00")
                ' @Attend and @Home are always sent, even when their boxes are unchecked. For
                ' example, day D and an arrival picker at 08:45 give D 08:45.
                .Add("@Attend", SqlDbType.DateTime).Value = CDate(day & " " & dtpAttend.Value.ToShortTimeString)
                .Add("@Home", SqlDbType.DateTime).Value = CDate(day & " " & dtpHome.Value.ToShortTimeString)
                ' The three result parameters are added only for checked choices, so an unchecked
                ' choice sends no parameter at all rather than an empty one.
                If chkNoAttend.Checked Then .Add("@AbsenceResult", SqlDbType.VarChar).Value = txtNoAttendResult.Text
                If chkAttend.Checked And chkAttend.Enabled Then .Add("@AttendResult", SqlDbType.VarChar).Value = cboAttendResult.Text
                If chkHome.Checked Then .Add("@HomeResult", SqlDbType.VarChar).Value = cboHomeResult.Text
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            ' The connection is closed on both paths before any message is attempted.
            con.Close()
        End Try
        ' Messages are sent only after the save succeeded. Absence sends the absence and/or
        ' vehicle notice; otherwise the arrival and leave messages are decided separately.
        If chkNoAttend.Checked Then
            ' GenerateSMS(1) runs when AutoSendSms_NoAttend returns -1. The vehicle, arrival and
            ' leave senders trigger it on a True result instead.
            If chkSmsNoattend.Checked AndAlso SMSSEND.AutoSendSms_NoAttend(MemberCode) = -1 Then GenerateSMS(1)
            If chkSchoolBusNotify.Checked AndAlso SMSSEND.AutoSendSms_Bus(MemberCode) Then GenerateSMS(1)
        Else
            If chkAttend.Checked And chkSmsAttend.Checked And chkSmsAttend.Enabled Then
                ' If() evaluates only the chosen branch, so exactly one sender runs:
                ' AutoSendSms_Attend for "출석", AutoSendSms_Delay for the other item. Both get the
                ' arrival picker's value.
                If If(cboAttendResult.Text = "출석", SMSSEND.AutoSendSms_Attend(MemberCode, dtpAttend.Value), SMSSEND.AutoSendSms_Delay(MemberCode, dtpAttend.Value)) Then GenerateSMS(1)
            End If
            If chkHome.Checked And chkSmsHome.Checked And chkSmsHome.Enabled Then
                ' Same pattern for leaving: "귀가" calls AutoSendSms_Home, the other item calls
                ' AutoSendSms_Early, each with the leave picker's value.
                If If(cboHomeResult.Text = "귀가", SMSSEND.AutoSendSms_Home(MemberCode, dtpHome.Value), SMSSEND.AutoSendSms_Early(MemberCode, dtpHome.Value)) Then GenerateSMS(1)
            End If
        End If
        Return True
    End Function
End Class
