''' <summary>
''' 수강생 차량 정보 한 건 (Idx 0: 추가, 그 밖: Member_Car.no 수정)
''' </summary>
Public Class frmMemberCarAdd
    ''' <summary>
    ''' Owner code, used only by the INSERT. An UPDATE keeps the row's existing Code.
    ''' </summary>
    Public MemberCode As String = ""
    ''' <summary>
    ''' 0 inserts a new Member_Car row. A positive value loads the row whose no equals it, and
    ''' saving updates that row.
    ''' </summary>
    Public Idx As Integer = 0

    Private Sub frmMemberCarAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboCarDiv.SelectedIndex = 0
        ' New entries default to 15:00 today.
        dtpCarTime.Value = Now.Date.AddHours(15)
        If Idx > 0 Then
            For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Car WHERE no=@idx", "@idx", Idx).Rows
                cboCarDiv.Text = r("CarDiv").ToString
                txtCarName.Text = r("CarName").ToString
                ' CarTime is saved as HH:mm text and joined to today's date to fit the picker. For
                ' example, "08:30" becomes today at 08:30; a value IsDate rejects keeps the 15:00
                ' default.
                If IsDate(r("CarTime")) Then dtpCarTime.Value = CDate(Now.ToShortDateString & " " & r("CarTime").ToString)
                txtCarPlace.Text = r("CarPlace").ToString
                txtCarWeekday.Text = r("CarWeekday").ToString
                txtMemo.Text = r("Memo").ToString
            Next
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A car name is required; blank or spaces-only input returns focus to the box.
        If txtCarName.Text.Trim.Length = 0 Then MsgBox("차량을 입력하세요.", MsgBoxStyle.Exclamation) : txtCarName.Focus() : Exit Sub
        ' One array feeds both statements. @idx is used only by the UPDATE and @Code only by the
        ' INSERT, and the time is stored as zero-padded HH:mm text.
        Dim pa() As Object = {"@Code", MemberCode, "@CarDiv", cboCarDiv.Text, "@CarName", txtCarName.Text.Trim, "@CarTime", dtpCarTime.Value.ToString("HH:mm"), _
                              "@CarPlace", txtCarPlace.Text, "@CarWeekday", txtCarWeekday.Text, "@Memo", txtMemo.Text, "@idx", Idx}
        If Idx = 0 Then
            fnMemberExec("INSERT INTO Member_Car(Code, CarDiv, CarName, CarTime, CarPlace, CarWeekday, Memo) VALUES(@Code, @CarDiv, @CarName, @CarTime, @CarPlace, @CarWeekday, @Memo)", pa)
        Else
            fnMemberExec("UPDATE Member_Car SET CarDiv=@CarDiv, CarName=@CarName, CarTime=@CarTime, CarPlace=@CarPlace, CarWeekday=@CarWeekday, Memo=@Memo WHERE no=@idx", pa)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
