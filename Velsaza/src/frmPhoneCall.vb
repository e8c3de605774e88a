' Shows a member's phone numbers, dials the chosen one through the AxMulticid2 control, and logs
' each call. Load fills lvTel from the Member, Member_Family and teacher tables and pre-selects
' the first row, whose selection handler keeps s_Telnumber and s_Name current. Both the
' double-click path and a ringing dial run writeTel then ShowForm then Dispose. writeTel stores
' the new log id in _idx, and ShowForm hands it to the follow-up form.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math

Public Class frmPhoneCall

    ''' <summary>
    ''' One connection and one command serve every query; each method opens and closes the
    ''' connection itself, and parameters stay on cmdSQL until writeTel clears them.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Stays -1 until writeTel stores the identity of the inserted Phonebook_List row.
    ''' </summary>
    Dim _idx As Integer = -1
    Dim s_Telnumber As String = ""
    Dim s_Name As String = ""

    ''' <summary>
    ''' Set by the caller before Load; when empty, the list stays empty and Load returns early.
    ''' </summary>
    Public s_MemberCode As String = ""

    Dim isClick As Boolean = False
    Private phoneCall As Boolean = False
    Private Calltime As Date

    Private Sub frmPhoneCall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If s_MemberCode.Length > 0 Then
            LoadmemberTEL()
        End If

        '-- 항상 첫번째 항목을 선택
        If lvTel.Items.Count = 0 Then Return
        ' Selecting the first row raises SelectedIndexChanged, so s_Telnumber and s_Name are
        ' filled before any button is pressed.
        lvTel.Items(0).Selected = True

        '-- 하드웨어 확인
        Dim ret As Boolean = False
        Dim i As Short
        ' Dialer slots 0 through 3 are probed; the first one that answers ends the search.
        For i = 0 To 3
            If AxMulticid2.GetDialerType(i) Then
                ret = True : Exit For
            End If
        Next
        ' With no dialer found, the red label points the user to double-click, which logs the call
        ' without dialing.
        If ret = False Then
            lblSay.Text = "장치가 없습니다. 번호를 더블클릭하세요"
            lblSay.ForeColor = Color.Red
        End If
    End Sub

    Private Sub lvTel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTel.SelectedIndexChanged
        If lvTel.SelectedItems.Count = 0 Then Return
        ' Column 1 holds the number and column 0 holds the label built in LoadmemberTEL.
        s_Telnumber = lvTel.SelectedItems(0).SubItems(1).Text
        s_Name = lvTel.SelectedItems(0).SubItems(0).Text
    End Sub

    Private Sub lvTel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTel.DoubleClick
        ' The call is logged without dialing, then the follow-up form opens.
        Call writeTel()
        Call ShowForm()
        Me.Dispose()

    End Sub

    Private Sub btnCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCall.Click
        ' One call at a time: the button comes back after the Timer (5 s) or a failed dial.
        If isClick OrElse s_Telnumber.Length = 0 Then Exit Sub
        isClick = True
        btnCall.Enabled = False
        Timer.Start()
        ' Dials at once by calling the DialReady handler directly rather than waiting for the
        ' control to raise it.
        Call AxMulticid_DialReady(AxMulticid2, EventArgs.Empty)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub ShowForm()
        Try
            ' At 0, member info opens only when a member code exists; at 1, the call-log form gets
            ' _idx; at 3 or any other value, only this form closes.
            Select Case VARS.NEW_CALL_ADD
                Case 0
                    If s_MemberCode.Length > 0 Then
                        Dim loadfrm As New frmMemberInfo
                        Try
                            ' Any open child of the same type is closed first, so only one
                            ' instance is shown; this needs Me.Owner to be an MDI parent.
                            For Each child As Form In Me.Owner.MdiChildren
                                If child.GetType Is loadfrm.GetType Then
                                    child.Close() : Exit For
                                End If
                            Next
                            If Me.Owner.WindowState = FormWindowState.Minimized Then
                                Me.Owner.WindowState = FormWindowState.Maximized
                            End If
                            loadfrm.MemberCode = s_MemberCode
                            loadfrm.MdiParent = Me.Owner
                            loadfrm.Show()
                        Catch ex As Exception
                            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                        End Try
                    End If
                Case 1
                    Dim loadfrm As New frmCallingAdd
                    Try
                        For Each child As Form In Me.Owner.MdiChildren
                            If child.GetType Is loadfrm.GetType Then
                                child.Close() : Exit For
                            End If
                        Next
                        If Me.Owner.WindowState = FormWindowState.Minimized Then
                            Me.Owner.WindowState = FormWindowState.Maximized
                        End If
                        loadfrm.idx = _idx
                        loadfrm.MdiParent = Me.Owner
                        loadfrm.Show()
                    Catch ex As Exception
                        ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                    End Try
                Case 3
            End Select

            Me.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub writeTel()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.Text
            ' SELECT @@IDENTITY in the same batch returns the new row's id as the scalar result.
            ' Receiver and memo are empty, and the line is fixed at 1.
            cmdSQL.CommandText = "INSERT INTO Phonebook_List(p_div, p_phone, p_title, p_code, p_receiver, p_memo, p_line)" & _
                                 " VALUES(@p_div, @p_phone, @p_title, @p_code, '', '', 1); SELECT @@IDENTITY "
            With cmdSQL.Parameters
                ' Clearing drops the @code parameter that LoadmemberTEL left on the shared
                ' command.
                .Clear()
                .Add("@p_div", SqlDbType.Char).Value = "S"
                .Add("@p_phone", SqlDbType.VarChar).Value = s_Telnumber
                .Add("@p_title", SqlDbType.VarChar).Value = s_Name
                .Add("@p_code", SqlDbType.VarChar).Value = s_MemberCode
            End With
            ' If the insert fails, _idx keeps its previous value, -1 on a first call.
            _idx = cmdSQL.ExecuteScalar
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub LoadmemberTEL()
        Try
            Dim _name As String = ""

            strConn.Open()

            ' One batch returns two result sets, the member row and then family rows, read in
            ' order through NextResult.
            cmdSQL.CommandText = "SELECT name, tel, mobile1, mobile2 FROM Member WHERE code=@code; " & _
                                 "SELECT f_name, f_realation, f_mobile FROM Member_Family WHERE code=@code "
            cmdSQL.Parameters.Add("@code", SqlDbType.VarChar).Value = s_MemberCode
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                dr.Read()
                _name = dr("name")
                ' Only numbers longer than six characters are listed. The second argument is the
                ' image index: 1 for a landline, 0 for a mobile.
                If dr("tel").ToString.Length > 6 Then
                    lvTel.Items.Add(_name & " 집", 1).SubItems.Add(dr("tel"))
                End If
                If dr("mobile1").ToString.Length > 6 Then
                    lvTel.Items.Add(_name & " 휴대폰", 0).SubItems.Add(dr("mobile1"))
                End If
                If dr("mobile2").ToString.Length > 6 Then
                    lvTel.Items.Add(_name & " 학부모폰", 0).SubItems.Add(dr("mobile2"))
                End If
            End If

            dr.NextResult()
            If dr.HasRows Then
                Do While dr.Read()
                    If dr("f_mobile").ToString.Length > 6 Then
                        ' Family entries are blue. UseItemStyleForSubItems is off so the colour
                        ' can be set per item.
                        With lvTel.Items.Add(_name & "의 " & dr("f_realation") & "(" & dr("f_name") & ")", 0)
                            .UseItemStyleForSubItems = False
                            .ForeColor = Color.Blue
                            .SubItems.Add(dr("f_mobile"))
                        End With
                    End If
                Loop
            End If
            dr.Close()

            ' Reuses the @code parameter still on the command. Only the first matching teacher row
            ' is read.
            cmdSQL.CommandText = "SELECT A.Teacher, B.Tel, B.Mobile FROM Member_Subject A JOIN Users B ON A.Teacher=B.Name " & _
                                 "WHERE A.Status = '정상' AND A.Code = @Code "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                dr.Read()
                _name = dr("Teacher")
                If dr("Tel").ToString.Length > 6 Then
                    With lvTel.Items.Add(_name & " 선생님", 1)
                        .UseItemStyleForSubItems = False
                        .ForeColor = Color.Green
                        .SubItems.Add(dr("Tel"))
                    End With
                End If
                If dr("Mobile").ToString.Length > 6 Then
                    With lvTel.Items.Add(_name & " 선생님", 0)
                        .UseItemStyleForSubItems = False
                        .ForeColor = Color.Green
                        .SubItems.Add(dr("Mobile"))
                    End With
                End If
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            MsgBox(ex.Message, vbExclamation)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub AxMulticid_DialReady(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxMulticid2.DialReady

        ' The outside-line prefix is re-read from the KeyPhoneOUTNum setting through DBCONN.rk
        ' before each dial, and defaults to empty.
        VARS.KEYPHONE_OUTLINE_NUM = DBCONN.rk.GetValue("KeyPhoneOUTNum", "")

        ' Dashes are removed before the prefix is joined on, so a prefix of 9 and 010-1234-5678
        ' dials 901012345678.
        If AxMulticid2.phoneCall(VARS.KEYPHONE_OUTLINE_NUM & s_Telnumber.Replace("-", "")) = 2 Then 'Ring Event
            Calltime = Now
            phoneCall = True
            Call writeTel()
            Call ShowForm()
            Me.Dispose()
        Else
            ' Re-enabling the button here does not reset isClick; only Timer_Tick does that.
            btnCall.Enabled = True
        End If

    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        isClick = False
        btnCall.Enabled = True
        ' Stopping on the first tick makes the timer a one-shot that ends the lockout begun in
        ' btnCall_Click.
        Timer.Stop()
    End Sub

End Class
