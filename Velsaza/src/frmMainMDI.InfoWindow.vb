' Runs the side information window of the main MDI form. It lists today's attendance from SQL
' Server, saves the quick memo box as a Schedule row, sets list-view tooltips and double-click
' actions, and folds or unfolds its five panels. A panel header click flips that panel's open
' flag, stores it through rk.SetValue and starts a background thread. The thread animates the
' panel height by calling Invoke back onto the UI thread. The shared fields NowPnlName and
' NowTargetHeight pass the panel and height to that thread, and NowFolding stops a second
' animation from starting while one is running.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Threading

Partial Public Class frmMainMDI
	Inherits System.Windows.Forms.Form

#Region " 정보창 "

	Private Sub RefreshInfoWinAttend()
		' GetValue is given True as its fallback, so the list refreshes unless the InfoWindow
		' setting is explicitly False; iconClose_Click writes that False.
		If CBool(DBCONN.rk.GetValue("InfoWindow", True)) = False Then Exit Sub

		Dim conn As SqlConnection
		Dim cmd As SqlCommand
		Dim dr As SqlDataReader

		conn = New SqlConnection(DBCONN.ConnectionString)
		cmd = conn.CreateCommand

		Try
			Me.Cursor = Cursors.WaitCursor

			conn.Open()

			cmd.CommandType = CommandType.Text
			' TOP 30 limits rows, not members. DISTINCT still keeps several rows for one member
			' when their Attend times differ, so the list can hold fewer than 30 distinct people.
			cmd.CommandText = "SELECT DISTINCT TOP 30 A.Code, A.Name, A.Nickname, A.Level, A.Mobile1, A.Mobile2, " &
								"D.Attend, D.AttendDiv " &
								"FROM Member A JOIN Member_Subject B ON A.Code=B.Code AND B.Status='정상' "
			' The extra join drops members whose subject enrolment number has no
			' Users_SubjectPermission row; it is only added when VAR_IS_ALLSUBJECT is False.
			If VARS.VAR_IS_ALLSUBJECT = False Then
				cmd.CommandText &= "JOIN Users_SubjectPermission C ON B.No=C.SubjectPermissionCode "
			End If
			' CONVERT with style 120 to CHAR(10) keeps only the yyyy-mm-dd part, so the filter
			' matches any time on today's server date.
			cmd.CommandText &= "JOIN Attend D ON A.Code=D.Code " &
								"WHERE D.AttendResult IN ('출석', '지각', '귀가', '조퇴') " &
								"AND CONVERT(CHAR(10), D.Attend, 120) = CONVERT(CHAR(10), GETDATE(), 120) " &
								"ORDER BY D.Attend DESC "
			dr = cmd.ExecuteReader()
			lvMember.BeginUpdate()
			lvMember.Items.Clear()
			Dim beforecode As String = ""
			Dim cnt As Integer = 0
			Dim oIcon As Short = 0
			If dr.HasRows() Then
				Do While dr.Read()
					' Only back-to-back rows for the same Code are skipped, because rows arrive
					' sorted by Attend and not grouped by member. Example: rows A 10:05, B 10:00,
					' A 09:00 give three items: A, B, A.
					If dr("Code") <> beforecode Then
						' Rows with AttendDiv False add to the header count and use icon 1; rows
						' with True use icon 2 and are not counted.
						Select Case dr("AttendDiv")
							Case False
								cnt += 1
								oIcon = 1
							Case True
								oIcon = 2
						End Select
						Dim lvi As ListViewItem
						' Column order is relied on elsewhere: subitem 2 is Code, 3 and 4 are the
						' mobiles, 5 is Nickname and 6 is Level. lvMember_SelectedIndexChanged and
						' lvMember_DoubleClick read them by these indexes.
						lvi = lvMember.Items.Add(dr("Name").ToString, oIcon)
						lvi.SubItems.Add(CType(dr("Attend"), DateTime).ToString("HH시mm분"))
						lvi.SubItems.Add(dr("Code"))
						lvi.SubItems.Add(dr("Mobile1"))
						lvi.SubItems.Add(dr("Mobile2"))
						lvi.SubItems.Add(dr("Nickname"))
						lvi.SubItems.Add(dr("Level"))
						lvi = Nothing
						beforecode = dr("Code")
					End If
				Loop
			End If
			dr.Close()
			lvMember.EndUpdate()
			' cnt counts only the AttendDiv False items, so the header number can be smaller than
			' the number of rows shown.
			FolderMember.Text = " 출입 수강생(" & cnt & "명)"

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		Finally
			' Runs on success and on error, so the connection is closed and the wait cursor is
			' cleared either way.
			conn.Close()
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	'정보창 - 메모
	Private Sub RefreshInfoWinMemo()
		' MemoIdx is passed as sch_image on the next save, and zero means no earlier memo row in
		' this session.
		MemoIdx = 0
		FolderMemo.Text = " 메모"
		FolderMemo.ForeColor = Color.Black
		txtSimpleMemo.Text = ""
	End Sub
	Private Sub MemoSave()
		' Nothing is written unless txtSimpleMemo_TextChanged has flagged an edit since the last
		' successful save.
		If MemoChanged = False Then Exit Sub

		Dim conn As SqlConnection
		Dim cmd As SqlCommand

		'제목을 따로 입력받지 않으므로 한층의 첫줄을 제목으로 입력한다.
		Dim strTitle As String = ""
		' The title is the memo's first line, cut to 20 characters. Example: "Call parent"
		' followed by a newline and "about fee" gives the title "Call parent".
		If txtSimpleMemo.Text.Split(ControlChars.CrLf).Length > 0 Then
			strTitle = txtSimpleMemo.Text.Split(ControlChars.CrLf)(0)
			If Len(strTitle) > 20 Then strTitle = Microsoft.VisualBasic.Left(strTitle, 20)
		Else
			strTitle = Microsoft.VisualBasic.Left(txtSimpleMemo.Text, 20)
		End If

		conn = New SqlConnection(DBCONN.ConnectionString)
		cmd = conn.CreateCommand

		Try
			Me.Cursor = Cursors.WaitCursor

			If conn.State = ConnectionState.Closed Then
				conn.Open()
			End If

			cmd.CommandType = CommandType.Text
			' The trailing SELECT @@IDENTITY returns the key of the row just inserted, and
			' ExecuteScalar reads it as the single result.
			cmd.CommandText = "INSERT INTO Schedule(sch_div, sch_image, sch_title, sch_date, sch_contents, sch_phone, sch_issms, sch_alert, id, idopen) " & _
				"VALUES(@sch_div, @sch_image, @sch_title, @sch_date, @sch_contents, @sch_phone, @sch_issms, @sch_alert, @id, @idopen); SELECT @@IDENTITY "
			With cmd.Parameters
				.Clear()
				.Add("@sch_div", SqlDbType.VarChar).Value = "메모"
				.Add("@sch_image", SqlDbType.Int).Value = MemoIdx
				.Add("@sch_title", SqlDbType.VarChar).Value = strTitle
				.Add("@sch_date", SqlDbType.DateTime).Value = Now
				.Add("@sch_contents", SqlDbType.Text).Value = txtSimpleMemo.Text
				.Add("@sch_phone", SqlDbType.VarChar).Value = 2
				.Add("@sch_issms", SqlDbType.Bit).Value = False
				.Add("@sch_alert", SqlDbType.Int).Value = 0
				.Add("@id", SqlDbType.VarChar).Value = LOGIN_USER_ID
				.Add("@idopen", SqlDbType.Bit).Value = False
			End With
			' The new key replaces MemoIdx, so each later save stores the previous saved row's key
			' in sch_image.
			MemoIdx = cmd.ExecuteScalar()
			' These run only after the insert succeeded, so a failed save keeps the changed flag
			' and label.
			MemoChanged = False
			FolderMemo.Text = " 메모(저장됨)"
			FolderMemo.ForeColor = Color.Black

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		Finally
			If conn.State = ConnectionState.Open Then conn.Close()
			Me.Cursor = Cursors.Default
		End Try
	End Sub
	Private Sub txtSimpleMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles txtSimpleMemo.TextChanged
		' Clearing the box resets MemoIdx but leaves MemoChanged and the label as they were.
		If txtSimpleMemo.Text.Length = 0 Then
			MemoIdx = 0
			Exit Sub
		End If
		' Every keystroke sets MemoChangeSecond back to zero and marks the memo as changed,
		' turning the label red.
		MemoChangeSecond = 0
		MemoChanged = True
		FolderMemo.Text = " 메모(수정중...)"
		FolderMemo.ForeColor = Color.Red
	End Sub

	Private Sub iconRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles iconRefresh.Click

		' The button disables itself before RefreshInfoWin runs, and this check drops clicks that
		' arrive while it is disabled.
		If iconRefresh.Enabled = False Then Exit Sub
		iconRefresh.Enabled = False
		Call RefreshInfoWin()

	End Sub

	Private Sub iconClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles iconClose.Click

		' This stores the InfoWindow value that RefreshInfoWinAttend checks first, so while the
		' window is closed the attendance query is skipped.
		rk.SetValue("InfoWindow", False)
		mnuIsInfoWindow.Checked = False
		InfoWindow.Visible = False

	End Sub

	Private Sub iconConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
	Handles iconConfig.Click

		Try
			' The dialog result is not used; OK and every other result end the same way.
			Dim flg As New frmInfoWindowConfig
			Select Case flg.ShowDialog()
				Case DialogResult.OK

			End Select
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvNotice_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvNotice.DoubleClick

		Try
			Dim flg As New frmBizLogDetail
			' The second column must hold a whole-number log id. A non-numeric value, or no
			' selection, throws and goes to ErrorReports.
			flg.idx = CType(lvNotice.SelectedItems(0).SubItems(1).Text, Integer)
			Select Case flg.ShowDialog()
				Case DialogResult.OK

			End Select
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvToday_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvToday.SelectedIndexChanged

		If lvToday.SelectedItems.Count = 0 Then Exit Sub

		Try
			Dim tipstr As String = ""
			' The tooltip shows the first two columns of the selected row on two lines.
			tipstr = lvToday.SelectedItems(0).SubItems(0).Text & Microsoft.VisualBasic.vbCrLf _
				& lvToday.SelectedItems(0).SubItems(1).Text
			ToolTip.SetToolTip(lvToday, tipstr)
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvToday_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvToday.MouseLeave
		' The tooltip is cleared when the mouse leaves, so the last selection's text is not shown
		' again on re-entry.
		ToolTip.SetToolTip(lvToday, "")
	End Sub

	Private Sub lvToday_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvToday.DoubleClick

		If lvToday.SelectedItems.Count = 0 Then Exit Sub

		Try
			'게시물구분일 경우
			If lvToday.SelectedItems(0).SubItems(2).Text = "B" Then
				Dim flg As New frmAcademyBoardView(CType(lvToday.SelectedItems(0).SubItems(3).Text, Integer))
				Select Case flg.ShowDialog()
					Case DialogResult.OK

				End Select
			Else
				'일정인 경우
				Dim flg As New frmNewScheduleAdd
				' Schedule rows keep their numeric idx in the same column that holds the "B"
				' marker for board posts, so that column is parsed as an integer here.
				flg.idx = CType(lvToday.SelectedItems(0).SubItems(2).Text, Integer)
				Select Case flg.ShowDialog()
					Case DialogResult.OK

				End Select
			End If
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvMember_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvMember.SelectedIndexChanged

		If lvMember.SelectedItems.Count = 0 Then Exit Sub

		Try
			Dim tipstr As String = ""
			tipstr = "학생명 : " & lvMember.SelectedItems(0).SubItems(0).Text & vbCr
			' Phone numbers are shown only when longer than 6 characters, so empty or very short
			' values are left out; nickname and level are shown when not empty.
			If Len(lvMember.SelectedItems(0).SubItems(3).Text) > 6 Then tipstr &= "연락처1 : " & lvMember.SelectedItems(0).SubItems(3).Text & vbCr
			If Len(lvMember.SelectedItems(0).SubItems(4).Text) > 6 Then tipstr &= "연락처2 : " & lvMember.SelectedItems(0).SubItems(4).Text & vbCr
			If Len(lvMember.SelectedItems(0).SubItems(5).Text) > 0 Then tipstr &= "닉네임 : " & lvMember.SelectedItems(0).SubItems(5).Text & vbCr
			If Len(lvMember.SelectedItems(0).SubItems(6).Text) > 0 Then tipstr &= "등급 : " & lvMember.SelectedItems(0).SubItems(6).Text & vbCr
			' Every line ends with vbCr, so the last one is removed to avoid a trailing blank line
			' in the tooltip.
			tipstr = tipstr.TrimEnd(vbCr)
			ToolTip.SetToolTip(lvMember, tipstr)
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvMember_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvMember.MouseLeave
		ToolTip.SetToolTip(lvMember, "")
	End Sub

	Private Sub lvMember_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvMember.DoubleClick

		If lvMember.SelectedItems.Count = 0 Then Exit Sub

		Try
			Dim subfrm As New frmMemberInfo

			Try
				'이미 열려있으면 닫혀있던 폼의
				' Activated 이벤트가 실행되므로 강제로 순서를 바꾼다.
				For Each frm As System.Windows.Forms.Form In Me.MdiChildren
					If frm.GetType Is subfrm.GetType Then
						frm.Close()
						Exit For
					End If
				Next

				' MemberCode is taken from the Code column filled by RefreshInfoWinAttend and must
				' be set before Show.
				subfrm.MemberCode = lvMember.SelectedItems(0).SubItems(2).Text
				subfrm.MdiParent = Me
				subfrm.Show()
			Catch ex As Exception
				ErrorReports(Me.Text, ex.Message, ex.StackTrace)
			End Try

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvNews_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvNews.SelectedIndexChanged

		If lvNews.SelectedItems.Count = 0 Then Exit Sub

		Try
			Dim tipstr As String = ""
			tipstr = lvNews.SelectedItems(0).SubItems(0).Text
			ToolTip.SetToolTip(lvNews, tipstr)
		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub lvNews_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvNews.MouseLeave
		ToolTip.SetToolTip(lvNews, "")
	End Sub

	Private Sub lvNews_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles lvNews.DoubleClick

		If lvNews.SelectedItems.Count = 0 Then Exit Sub

		Dim addr As String
		Dim objIE As Object

		Try
			' The second column holds the address; the first holds the title shown in the tooltip.
			addr = lvNews.SelectedItems(0).SubItems(1).Text

			' This creates an Internet Explorer window by late-bound COM automation. If that class
			' is not registered, the error goes to ErrorReports.
			objIE = CreateObject("InternetExplorer.Application")
			objIE.Navigate2(addr)
			objIE.Visible = True

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub FolderToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles FolderToday.Click

		Try
			' A new thread is made on every click but only started when no fold is running. If one
			' is running, the click still flips the flag, icon, splitter and stored setting, but
			' the height is not animated.
			Dim trd As New Thread(AddressOf ThreadFoldingPanel)

			NowPnlName = pnlInfoSchedule

			'header icon
			If IsFolderToday = True Then
				FolderToday.ImageIndex = 0
				IsFolderToday = False
				' 24 is the collapsed height, which is also the lowest height ThreadFoldingPanel
				' allows.
				NowTargetHeight = 24
			Else
				FolderToday.ImageIndex = 1
				IsFolderToday = True
				NowTargetHeight = HeightToday
			End If
			Splitter1.Visible = IsFolderToday
			rk.SetValue("OpenWinToday", IsFolderToday)

			trd.IsBackground = True
			trd.Name = "Folding1"
			' NowFolding is set on the UI thread before Start and cleared in the worker's Finally
			' block.
			If NowFolding = False Then
				NowFolding = True
				trd.Start()
			End If

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub FolderNotice_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles FolderNotice.Click

		Try
			' Same pattern as FolderToday_Click, for the notice panel, Splitter2 and the
			' OpenWinNotice setting.
			Dim trd As New Thread(AddressOf ThreadFoldingPanel)

			NowPnlName = pnlInfoNotice

			'header icon
			If IsFolderNotice = True Then
				FolderNotice.ImageIndex = 0
				IsFolderNotice = False
				NowTargetHeight = 24
			Else
				FolderNotice.ImageIndex = 1
				IsFolderNotice = True
				NowTargetHeight = HeightNotice
			End If
			Splitter2.Visible = IsFolderNotice
			rk.SetValue("OpenWinNotice", IsFolderNotice)

			trd.IsBackground = True
			trd.Name = "Folding2"
			If NowFolding = False Then
				NowFolding = True
				trd.Start()
			End If

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub FolderMember_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles FolderMember.Click

		Try
			' Same pattern as FolderToday_Click, for the attendance panel, Splitter3 and the
			' OpenWinMember setting.
			Dim trd As New Thread(AddressOf ThreadFoldingPanel)

			NowPnlName = pnlInfoMember

			'header icon
			If IsFolderMember = True Then
				FolderMember.ImageIndex = 0
				IsFolderMember = False
				NowTargetHeight = 24
			Else
				FolderMember.ImageIndex = 1
				IsFolderMember = True
				NowTargetHeight = HeightMember
			End If
			Splitter3.Visible = IsFolderMember
			rk.SetValue("OpenWinMember", IsFolderMember)

			trd.IsBackground = True
			trd.Name = "Folding3"
			If NowFolding = False Then
				NowFolding = True
				trd.Start()
			End If

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub FolderNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles FolderNews.Click

		Try
			' Same pattern as FolderToday_Click, for the news panel, Splitter4 and the OpenWinNews
			' setting.
			Dim trd As New Thread(AddressOf ThreadFoldingPanel)

			NowPnlName = pnlInfoNews

			'header icon
			If IsFolderNews = True Then
				FolderNews.ImageIndex = 0
				IsFolderNews = False
				NowTargetHeight = 24
			Else
				FolderNews.ImageIndex = 1
				IsFolderNews = True
				NowTargetHeight = HeightNews
			End If
			Splitter4.Visible = IsFolderNews
			rk.SetValue("OpenWinNews", IsFolderNews)

			trd.IsBackground = True
			trd.Name = "Folding4"
			If NowFolding = False Then
				NowFolding = True
				trd.Start()
			End If

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	''' <summary>
	''' Handles FolderMemo.Click and follows the same pattern for the memo panel, Splitter5 and the
	''' OpenWinMemo setting.
	''' </summary>
	Private Sub FolderLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles FolderMemo.Click

		Try
			Dim trd As New Thread(AddressOf ThreadFoldingPanel)

			NowPnlName = pnlInfoMemo

			'header icon
			If IsFolderMemo = True Then
				FolderMemo.ImageIndex = 0
				IsFolderMemo = False
				NowTargetHeight = 24
			Else
				FolderMemo.ImageIndex = 1
				IsFolderMemo = True
				NowTargetHeight = HeightMemo
			End If
			Splitter5.Visible = IsFolderMemo
			rk.SetValue("OpenWinMemo", IsFolderMemo)

			trd.IsBackground = True
			trd.Name = "Folding5"
			If NowFolding = False Then
				NowFolding = True
				trd.Start()
			End If

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		End Try

	End Sub

	Private Sub ThreadFoldingPanel()

		Dim nowheight As Integer = 0
		Dim targetheight As Integer = 0
		Dim flg As Integer = 0
		' The shared fields are copied into locals at the start, so a later click that changes
		' them does not affect this run.
		Dim pnl As Control = NowPnlName
		Dim goal As Integer = NowTargetHeight

		Try
			nowheight = pnl.Size.Height
			targetheight = nowheight
			' The direction is chosen before the goal is raised to at least 24.
			If goal > nowheight Then
				flg = 1
			Else
				flg = -1
			End If
			If goal < 24 Then goal = 24

			' Each step grows by one pixel, so the motion speeds up. Example: from 24 to 100 it
			' sets 24, 25, 27, 30, 34, 39, 45, 52, 60, 69, 79, 90, then stops at 102.
			Do While (flg > 0 And targetheight <= goal) _
			Or (flg < 0 And targetheight >= goal)

				' Control sizes are set on the UI thread through Invoke, and each call blocks this
				' thread until that step is applied.
				Me.Invoke(New Action(Of Control, Integer)(AddressOf SetFoldingHeight), pnl, targetheight)

				targetheight += flg
				If goal > nowheight Then
					flg += 1
				Else
					flg += -1
				End If
			Loop

			' The last step usually overshoots the goal, so the exact goal height is set at the
			' end.
			Me.Invoke(New Action(Of Control, Integer)(AddressOf SetFoldingHeight), pnl, goal)

		Catch ex As Exception
			ErrorReports(Me.Text, ex.Message, ex.StackTrace)
		Finally
			' Clearing the flag in Finally lets later header clicks start a new fold even after an
			' error.
			NowFolding = False
		End Try

	End Sub

	Private Sub SetFoldingHeight(ByVal pnl As Control, ByVal height As Integer)
		' Width is fixed at 200; only the height changes.
		pnl.Size = New System.Drawing.Size(200, height)
	End Sub

	Private Sub Splitter1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) _
	Handles Splitter1.SplitterMoved, Splitter2.SplitterMoved, Splitter3.SplitterMoved, Splitter4.SplitterMoved, Splitter5.SplitterMoved
		' One handler serves all five splitters and saves every open panel's height.
		SaveSplitter()
	End Sub

	Private Sub SaveSplitter()
		' A splitter is visible only while its panel is open, so a collapsed panel's 24-pixel
		' height never replaces its saved open height.
		If Splitter1.Visible Then
			HeightToday = pnlInfoSchedule.Size.Height
			rk.SetValue("InfoWinToday", HeightToday)
		End If
		If Splitter2.Visible Then
			HeightNotice = pnlInfoNotice.Size.Height
			rk.SetValue("InfoWinNotice", HeightNotice)
		End If
		If Splitter3.Visible Then
			HeightMember = pnlInfoMember.Size.Height
			rk.SetValue("InfoWinMember", HeightMember)
		End If
		If Splitter4.Visible Then
			HeightNews = pnlInfoNews.Size.Height
			rk.SetValue("InfoWinNews", HeightNews)
		End If
		If Splitter5.Visible Then
			HeightMemo = pnlInfoMemo.Size.Height
			rk.SetValue("InfoWinMemo", HeightMemo)
		End If
	End Sub

	Private Sub MenuItem38_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
	Handles MenuItem38.Click

		' The alert dialog is shown modally and its result is not used.
		Dim flg As New frmAlert
		Select Case flg.ShowDialog
			Case DialogResult.OK

		End Select

	End Sub

#End Region

End Class
