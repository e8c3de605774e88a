''' <summary>
''' 수강생의 주간 시간표(Member_TimeTable: 요일별 수강 여부와 등원/귀가 시각).
''' ActionCode 0은 신규 등록(SubjectName 과목의 Subject_Timetable 요일로 채운다), 1은 수정.
''' SavebtnOK는 대화상자를 띄우지 않고 저장한다(수강생 등록에서 부른다).
''' </summary>
Public Class frmTimeTableAdd
    ''' <summary>
    ''' Key of the Member_TimeTable row that is read and written.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' 1 loads the member's saved row; any other value starts from the subject's weekdays.
    ''' </summary>
    Public ActionCode As Integer = 0
    Public SubjectName As String = ""
    ''' <summary>
    ''' Index 0 is Sunday, so lvTime item i, WeekNames(i) and WeekKeys(i) all describe the same day.
    ''' </summary>
    Private ReadOnly WeekNames() As String = {"일요일", "월요일", "화요일", "수요일", "목요일", "금요일", "토요일"}
    ''' <summary>
    ''' These build column names such as WeekSun, StartSun and EndSun.
    ''' </summary>
    Private ReadOnly WeekKeys() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
    ''' <summary>
    ''' Load and SavebtnOK both call FillList. This flag builds the seven rows only once, so
    ''' SavebtnOK also works when the form was never shown.
    ''' </summary>
    Dim isFilled As Boolean = False

    Private Sub FillList()
        If isFilled Then Exit Sub
        isFilled = True
        ' Every day starts unchecked with the defaults 15:00 and 18:00.
        lvTime.Items.Clear()
        For i As Integer = 0 To 6
            With lvTime.Items.Add(WeekNames(i))
                .SubItems.Add("15:00")
                .SubItems.Add("18:00")
            End With
        Next
        Dim dt As DataTable = fnMemberTable("SELECT * FROM Member_TimeTable WHERE Code=@Code", "@Code", MemberCode)
        ' With ActionCode 1 but no saved row, control falls to the ElseIf and the subject's
        ' weekdays are used instead.
        If ActionCode = 1 AndAlso dt.Rows.Count > 0 Then
            For i As Integer = 0 To 6
                lvTime.Items(i).Checked = CBool(dt.Rows(0)("Week" & WeekKeys(i)))
                ' A null or non-date time leaves that day's default in place.
                If IsDate(dt.Rows(0)("Start" & WeekKeys(i))) Then lvTime.Items(i).SubItems(1).Text = CDate(dt.Rows(0)("Start" & WeekKeys(i))).ToString("HH:mm")
                If IsDate(dt.Rows(0)("End" & WeekKeys(i))) Then lvTime.Items(i).SubItems(2).Text = CDate(dt.Rows(0)("End" & WeekKeys(i))).ToString("HH:mm")
            Next
        ElseIf SubjectName.Length > 0 Then
            For Each r As DataRow In fnMemberTable("SELECT DISTINCT d_weekday FROM Subject_Timetable WHERE subject=@subject", "@subject", SubjectName).Rows
                ' Weekday text not found in WeekNames gives -1 and is ignored; frmTimetableConfig
                ' stores names like 월요일, which match.
                Dim i As Integer = Array.IndexOf(WeekNames, r("d_weekday").ToString)
                If i >= 0 Then lvTime.Items(i).Checked = True
            Next
        End If
    End Sub

    Private Sub frmTimeTableAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only 정상 subjects are listed; SubjectName is still put into the box even when it is not
        ' among them.
        For Each r As DataRow In fnMemberTable("SELECT Subject FROM Member_Subject WHERE Code=@Code AND Status='정상' ORDER BY Subject", "@Code", MemberCode).Rows
            cboSubject.Items.Add(r("Subject").ToString)
        Next
        If SubjectName.Length > 0 Then cboSubject.Text = SubjectName
        FillList()
    End Sub

    Private Sub lvTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTime.SelectedIndexChanged
        If lvTime.SelectedItems.Count = 0 Then Exit Sub
        ' The HH:mm text is combined with today's date because the pickers need a full DateTime.
        dtpStart.Value = CDate(Now.ToShortDateString & " " & lvTime.SelectedItems(0).SubItems(1).Text)
        dtpEnd.Value = CDate(Now.ToShortDateString & " " & lvTime.SelectedItems(0).SubItems(2).Text)
    End Sub

    Private Sub dtpTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStart.ValueChanged, dtpEnd.ValueChanged
        If lvTime.SelectedItems.Count = 0 Then Exit Sub
        ' Start writes column 1 and end writes column 2. Setting the pickers in
        ' lvTime_SelectedIndexChanged also fires this, writing back the same time.
        lvTime.SelectedItems(0).SubItems(IIf(sender Is dtpStart, 1, 2)).Text = CType(sender, DateTimePicker).Value.ToString("HH:mm")
    End Sub

    Public Sub SavebtnOK()
        FillList()
        ' pa holds alternating parameter names and values, in the form fnMemberExec takes.
        Dim pa As New List(Of Object)
        Dim cols As String = "", sets As String = ""
        pa.AddRange(New Object() {"@Code", MemberCode})
        For i As Integer = 0 To 6
            Dim k As String = WeekKeys(i)
            Dim itm As ListViewItem = lvTime.Items(i)
            ' Times are stored on today's date; FillList reads back only HH:mm.
            pa.AddRange(New Object() {"@Week" & k, itm.Checked, "@Start" & k, CDate(Now.ToShortDateString & " " & itm.SubItems(1).Text), _
                                      "@End" & k, CDate(Now.ToShortDateString & " " & itm.SubItems(2).Text)})
            cols &= ", Week" & k & ", Start" & k & ", End" & k
            ' For i = 0 this adds "WeekSun=@WeekSun, StartSun=@StartSun, EndSun=@EndSun", and
            ' later days are prefixed with ", ".
            sets &= IIf(i > 0, ", ", "") & "Week" & k & "=@Week" & k & ", Start" & k & "=@Start" & k & ", End" & k & "=@End" & k
        Next
        ' Inserts when the member has no row yet, otherwise updates; both statements use the same
        ' parameter list.
        If fnMemberTable("SELECT Code FROM Member_TimeTable WHERE Code=@Code", "@Code", MemberCode).Rows.Count = 0 Then
            ' The Replace turns ", WeekSun, StartSun" into ", @WeekSun, @StartSun", so the values
            ' line up with the column list.
            fnMemberExec("INSERT INTO Member_TimeTable(Code" & cols & ") VALUES(@Code" & cols.Replace(", ", ", @") & ")", pa.ToArray)
        Else
            fnMemberExec("UPDATE Member_TimeTable SET " & sets & " WHERE Code=@Code", pa.ToArray)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SavebtnOK()
        ' The save runs before DialogResult closes the dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
