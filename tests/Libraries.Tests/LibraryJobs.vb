Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ValreTra

' One short test per job of the ValreTra library, through its own code. The database jobs run against
' the SQL Server stand-in that scripts/test.sh starts (the registry value DB_SERVER points at it).
Public Class LibraryJobs

    Private Shared ReadOnly Tag As String = Now.ToString("HHmmssfff")

    ' A statement run through the stand-in, to set up or read back what a job wrote.
    Private Shared Function Sql(ByVal db As String, ByVal text As String) As Object
        ' If the key exists but holds no DB_SERVER value, the local host on port 11433 is used, in
        ' SqlClient's "host,port" form.
        Dim server As Object = Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "DB_SERVER", "127.0.0.1,11433")
        Using conn As New SqlConnection("Data Source=" & server & ";Initial Catalog=" & db & ";User ID=sa;Password=test")
            conn.Open()
            ' ExecuteScalar returns the first column of the first row of the first result set, or
            ' Nothing when there is none, so a plain INSERT returns Nothing. The connection is
            ' closed when the Using block exits, after the value has been returned.
            Return New SqlCommand(text, conn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Searches the whole control tree, because searchAllChildren is True, and takes the first
    ''' match. With no match, indexing the empty array throws IndexOutOfRangeException; a control of
    ''' the wrong type makes CType throw InvalidCastException.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal root As Control, ByVal name As String) As T
        Return CType(root.Controls.Find(name, True)(0), T)
    End Function

    ' The form a job waits on: its type, the job's own window (not taken), how it is read and what was read;
    ' what the jobs work with; whether the calendar raised its click; how often the mini button raised its click.
    Private Waited As Type
    Private JobForm As Form
    Private Read As [Delegate]
    Private Result As String
    Private User As String
    Private Flag As String
    Private Clicked As Boolean
    Private MiniClicks As Integer

    ' Runs a job that opens a modal form of type F; the form is read and closed once it is shown.
    Private Function WhileShown(Of F As Form)(ByVal job As Action, ByVal read As Func(Of F, String), Optional ByVal jobForm As Form = Nothing) As String
        Waited = GetType(F) : Me.Read = read : Me.JobForm = jobForm : Result = Nothing
        ' A Windows Forms Timer ticks on the UI thread only while a message loop runs. The modal
        ' form's own loop inside job() supplies it, so ReadShown fires while job() is still
        ' blocked.
        Dim tmr As New Timer
        tmr.Interval = 200
        AddHandler tmr.Tick, AddressOf ReadShown
        tmr.Start()
        ' Blocks until the modal form is closed. If the job shows nothing, it returns at once and
        ' the timer is stopped before it ever ticks.
        job()
        tmr.Stop()
        Return Result
    End Function

    Private Sub ReadShown(ByVal sender As Object, ByVal e As EventArgs)
        ' IsInstanceOfType also matches subclasses, so with F = Form any open window qualifies.
        ' That is why the job's own window is excluded.
        For Each frm As Form In Application.OpenForms
            If Waited.IsInstanceOfType(frm) AndAlso frm IsNot JobForm Then
                ' The timer is stopped first so that a later tick, arriving while the form is read
                ' or closed, cannot read it a second time.
                CType(sender, Timer).Stop()
                Result = CStr(Read.DynamicInvoke(frm))
                ' Closing the modal form ends its message loop, which lets job() return to
                ' WhileShown.
                frm.Close()
                ' Leaves the loop over Application.OpenForms right after the close has changed
                ' that collection.
                Exit For
            End If
        Next
    End Sub

    Private Shared Function NoticeTitle(ByVal f As frmNoticeView) As String
        Return Find(Of Label)(f, "txtNoticeTitle").Text
    End Function

    Private Shared Function Title(ByVal f As Form) As String
        Return f.Text
    End Function

    Private Sub CheckNotice()
        ' Reads User at call time, so a test must set User before it passes this to WhileShown.
        DF_NOTICE.fnNewNoticeCheck("libtest", User)
    End Sub

    Private Sub CheckCommonNotice()
        Flag = DF_NOTICE.fnNewNoticeCheck_XML("LIBTEST", Flag)
    End Sub

    Private Sub SendAuthCode()
        Find(Of Button)(JobForm, "btnAuthSend").PerformClick()
    End Sub

    Private Sub CellClicked()
        Clicked = True
    End Sub

    Private Sub MiniClicked()
        MiniClicks += 1
    End Sub

    <Fact>
    Public Sub ResidentNumberAndEmailRules()
        ' The two numbers differ only in the last digit, so the pair checks that this digit is
        ' validated.
        Assert.True(DF.fnValidJumin("900101-1234568"))
        Assert.False(DF.fnValidJumin("900101-1234567"))
        Assert.True(DF.fnValidEmail("kim@school.co.kr"))
        ' A domain without a dot is rejected.
        Assert.False(DF.fnValidEmail("kim@school"))
    End Sub

    <Fact>
    Public Sub LunarDatesAndHolidaysComeFromTheDatabase()
        ' The same pair of dates is converted both ways, so the two conversions are checked as
        ' inverses of each other.
        Assert.Equal("2024-08-15", DF_DATE.fnGetSol2Lun("2024-09-17"))
        Assert.Equal("2024-09-17", DF_DATE.fnGetLun2Sol("2024-08-15"))
        Assert.Equal("R설날", DF_DATE.fnGetHoliday(New Date(2025, 1, 29), False, True))
    End Sub

    <Fact>
    Public Sub SolarDateOnLunarFebruary30ConvertsToLunar()
        ' 2027-04-06 is lunar 2027-02-30, a day no solar February has.
        Assert.Equal("2027-02-30", DF_DATE.fnGetSun2Moon(New Date(2027, 4, 6)))
    End Sub

    <Fact>
    Public Sub LunarBirthdayIsCheckedOnTheTargetDate()
        ' 2024-09-17 is lunar 2024-08-15.
        Assert.True(DF_DATE.fnBirthDayTF("2000/08/15", False, New Date(2024, 9, 17)))
    End Sub

    <Fact>
    Public Sub SorterGivesEqualNumbersZero()
        ' Order is set before comparing so that the comparison runs with a defined direction.
        ' Equal texts with thousands separators must give 0.
        Dim sorter As New ListViewColumnSorter
        sorter.Order = Windows.Forms.SortOrder.Ascending
        Assert.Equal(0, sorter.Compare(New ListViewItem("1,200"), New ListViewItem("1,200")))
    End Sub

    <Fact>
    Public Sub ZipSearchListsMatchingAddresses()
        ' No Initial Catalog is given and the connection is not opened here; the form receives it
        ' as it is. A missing DB_SERVER value gives an empty Data Source.
        Dim conn As New SqlConnection("Data Source=" & Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "DB_SERVER", "") & ";User ID=sa;Password=test")
        Using frm As New frmZip(conn, "Test", "02", "사당")
            frm.Show()
            Dim lv As ListView = Find(Of ListView)(frm, "lvZip")
            Assert.Equal("156-090", lv.Items(0).Text)
            ' Selecting the first row is what fnGetAddress reads, so the address checked belongs
            ' to code 156-090.
            lv.Items(0).Selected = True
            Assert.Equal("서울 동작구 사당동", frm.fnGetAddress)
        End Using
    End Sub

    <Fact>
    Public Sub NewNoticeIsShownOncePerUser()
        ' The title carries the Tag, so the assertions can tell this notice apart from any notice
        ' inserted earlier.
        Sql("PJ_TalnemexServerDB", "INSERT INTO Talnemex_Notice (TargetProgram, NoticeTitle, NoticeContents) VALUES ('LIBTEST', 'notice " & Tag & "', 'body')")
        User = "u" & Tag
        ' The first check for a new user shows the notice. A second check for the same user must
        ' not show it again: it may show nothing or a different notice, which is why the test uses
        ' NotEqual.
        Assert.Equal("notice " & Tag, WhileShown(Of frmNoticeView)(AddressOf CheckNotice, AddressOf NoticeTitle))
        Assert.NotEqual("notice " & Tag, WhileShown(Of frmNoticeView)(AddressOf CheckNotice, AddressOf NoticeTitle))
    End Sub

    <Fact>
    Public Sub CommonNoticeFromTheNoticeServerIsShownOncePerDay()
        ' Starting with an empty Flag means no earlier display has been recorded. After the first
        ' call, Flag must begin with today's date in yyyyMMdd form followed by "|1^", and passing
        ' that value back shows no form at all.
        Flag = ""
        Assert.Equal("서비스 점검 안내", WhileShown(Of frmNoticeView)(AddressOf CheckCommonNotice, AddressOf NoticeTitle))
        Assert.StartsWith(Now.ToString("yyyyMMdd") & "|1^", Flag)
        Assert.Null(WhileShown(Of frmNoticeView)(AddressOf CheckCommonNotice, AddressOf NoticeTitle))
    End Sub

    <Fact>
    Public Sub PollCheckFindsTheOpenPoll()
        ' INSERT returns no result set, so ExecuteScalar returns the SELECT's new identity. CInt
        ' converts it from whatever numeric type the server returns. The start and end dates lie
        ' one day on either side of now, so the poll is open when it is checked.
        Dim idx As Integer = CInt(Sql("PJ_TalnemexServerDB", "INSERT INTO Poll (TargetProgram, PollTitle, QuestionCount, StartDate, EndDate, PollContents, PollProduct) " & _
            "VALUES ('LIBPOLL" & Tag & "', 'poll', 1, NOW() - INTERVAL 1 DAY, NOW() + INTERVAL 1 DAY, 'c', ''); SELECT LAST_INSERT_ID()"))
        Assert.Equal(idx, DF_POLL.fnNewPollCheck("LIBPOLL" & Tag, "u" & Tag))
    End Sub

    <Fact>
    Public Sub ErrorReportIsStored()
        ' The message carries the Tag, so exactly one matching row is expected.
        DF.fnErrorReport(False, "LibTest", "1.0", "LibraryJobs", "report " & Tag, "trace", "")
        Assert.Equal(1, CInt(Sql("VelsazaSolution", "SELECT COUNT(*) FROM Program_ErrorReports WHERE Message = 'report " & Tag & "'")))
    End Sub

    <Fact>
    Public Sub JobRequestIsSavedAndListed()
        Using list As New frmJobRequestList("LIB" & Tag, False, "tester", "t1")
            list.Show()
            ' The register form receives the open list form as its last argument. After btnOK the
            ' list is expected to show the new request in its first row, title in the second
            ' column.
            Dim reg As New frmJobRequestInfoDetailReg("LIB" & Tag, False, "tester", "t1", "frmTest", list)
            reg.Show()
            Find(Of TextBox)(reg, "txtTitle").Text = "request " & Tag
            Find(Of TextBox)(reg, "txtRequest").Text = "please"
            Find(Of RadioButton)(reg, "rdoTestA").Checked = True
            Find(Of Button)(reg, "btnOK").PerformClick()
            Dim lv As ListView = Find(Of ListView)(list, "lvList")
            Assert.Equal("request " & Tag, lv.Items(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateListShowsRecentNotes()
        Sql("VelsazaSolution", "INSERT INTO Program_UpdateInfo (ProgramName, ProgramNameHan, JobDiv, JobTitle, JobContents, UserName) VALUES ('UPD" & Tag & "', '프로그램', 'E', 'fixed', 'text', 'dev')")
        Using host As New Form
            Dim uc As New ucUpdateList
            uc.fnSetProgramName = "UPD" & Tag
            host.Controls.Add(uc)
            host.Show()
            Dim lv As ListView = Find(Of ListView)(uc, "lvUpdateList")
            Assert.Equal("fixed", lv.Items(0).SubItems(3).Text)
            Assert.True(uc.fnGetNewUpdateTF)
            Dim detail As New ucUpdateInfoDetail
            host.Controls.Add(detail)
            ' Each list item's Tag holds the row index, and setting fnSetIdx loads that row's
            ' JobContents into the detail control.
            detail.fnSetIdx = CInt(lv.Items(0).Tag)
            Assert.Equal("text", Find(Of TextBox)(detail, "txtJobContents").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarClickSelectsTheDayAndShowsHolidays()
        Using host As New Form
            ' The host is given a real size and the calendar fills it, so the day cells are laid
            ' out before they are searched.
            host.Size = New Drawing.Size(800, 600)
            Dim cal As New NControlCalendar
            cal.Dock = DockStyle.Fill
            AddHandler cal.CarCellClick, AddressOf CellClicked
            host.Controls.Add(cal)
            host.Show()
            ' September 2023 starts on a Friday; 추석 fell on the 28th to the 30th.
            cal.fnSetDate = New Date(2023, 9, 1)
            Dim cell As ucCalendarCell = Nothing
            For Each c As ucCalendarCell In Find(Of Panel)(cal, "pnlCalendarContents").Controls.OfType(Of ucCalendarCell)()
                If c.fnGetDay = 29 Then cell = c
            Next
            Assert.Equal("추석", Find(Of Label)(cell, "lblHoliday").Text)
            ' The private handler is called through reflection with a Nothing sender, so the test
            ' does not depend on a real mouse click. It must raise CarCellClick and move fnSetDate
            ' to the clicked day.
            cell.GetType().GetMethod("lblHoliday_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cell, {Nothing, EventArgs.Empty})
            Assert.True(Clicked)
            Assert.Equal(New Date(2023, 9, 29), cal.fnSetDate)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarDrawsTheMonthSetBeforeItLoads()
        Using host As New Form
            Dim cal As New NControlCalendar
            ' The date is set before the control is added and shown. Exactly 30 cells must then
            ' carry a day, one for each day of September.
            cal.fnSetDate = New Date(2023, 9, 1)
            host.Controls.Add(cal)
            host.Show()
            Dim days As Integer = 0
            For Each c As ucCalendarCell In Find(Of Panel)(cal, "pnlCalendarContents").Controls.OfType(Of ucCalendarCell)()
                If c.fnGetDay > 0 Then days += 1
            Next
            Assert.Equal(30, days)
        End Using
    End Sub

    <Fact>
    Public Sub MmsImagePickerListsTheAcademyImages()
        Using frm As New frmMmsImage
            frm.Show()
            Assert.Equal(14, Find(Of ListView)(frm, "lvImage").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MailReachesTheServer()
        Assert.True(DF_EMAIL.fnSendMail("parent@school.co.kr", "academy@school.co.kr", "mail " & Tag, "<b>안녕하세요</b>", ""))
        ' Delivered mail is expected as files in the "new" subfolder of MAIL_DIR. A message counts
        ' as found if any file mentions the recipient address.
        Dim folder As String = Environment.GetEnvironmentVariable("MAIL_DIR")
        Dim found As Boolean = False
        For Each f As String In IO.Directory.GetFiles(IO.Path.Combine(folder, "new"))
            If IO.File.ReadAllText(f).Contains("parent@school.co.kr") Then found = True
        Next
        Assert.True(found)
    End Sub

    <Fact>
    Public Sub ListIsPrintedOnTheDefaultPrinter()
        ' The default printer is CUPS-PDF, writing into PDF_DIR (scripts/services.sh); the new PDF's
        ' text (pdftotext) holds the row.
        Dim folder As String = Environment.GetEnvironmentVariable("PDF_DIR")
        ' Files that exist before printing are recorded so that only PDFs written by this print
        ' are read.
        Dim before As String() = IO.Directory.GetFiles(folder)
        Using lv As New ListView
            lv.View = View.Details
            lv.Columns.Add("이름", 100)
            lv.Items.Add("홍길동")
            Dim prn As New DF_LIST_PRINT("수강생 목록", "2024-09", "2024-09-17", False, "", lv, 30)
            prn.sbPriceDocumnetDirect()
        End Using
        Dim text As String = ""
        ' Polls up to 150 times, 200 ms apart, which is about 30 seconds plus the pdftotext run
        ' time, because the PDF appears some time after the print call.
        For i As Integer = 1 To 150
            For Each pdf As String In IO.Directory.GetFiles(folder)
                If Array.IndexOf(before, pdf) >= 0 Then Continue For
                ' The "-" argument makes pdftotext write the text to standard output instead of to
                ' a file.
                Dim info As New ProcessStartInfo("pdftotext", """" & pdf & """ -")
                info.UseShellExecute = False : info.RedirectStandardOutput = True : info.StandardOutputEncoding = System.Text.Encoding.UTF8
                Dim p As Process = Process.Start(info)
                ' Standard output is read to the end before WaitForExit, so the child cannot block
                ' on a full pipe.
                text &= p.StandardOutput.ReadToEnd()
                p.WaitForExit()
            Next
            If text.Contains("홍길동") Then Exit For
            ' Text from an attempt that did not contain the name is discarded, so a PDF that was
            ' still being written is read again whole on the next pass.
            text = ""
            Threading.Thread.Sleep(200)
        Next
        Assert.Contains("홍길동", text)
    End Sub

    <Fact>
    Public Sub MobileCheckSendsTheCodeBySms()
        Dim phone As String = "010-9" & Tag.Substring(0, 3) & "-" & Tag.Substring(3, 4)
        Dim conn As New SqlConnection("Data Source=" & Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\cytalia\에듀그램", "DB_SERVER", "") & ";User ID=sa;Password=test")
        Using frm As New frmMobileAuth(conn, "LibTest")
            frm.Show()
            Find(Of NControlPhoneValue)(frm, "txtPhone").Text = phone
            ' With F = Form, any window other than frm counts, so the first new window that
            ' appears after the send is read. Its title must be the program name passed to the
            ' form.
            Dim shown As String = WhileShown(Of Form)(AddressOf SendAuthCode, AddressOf Title, frm)
            Assert.Equal("LibTest", shown)
        End Using
        Assert.Contains("인증번호", CStr(Sql("Emma", "SELECT tran_msg FROM em_tran WHERE tran_phone = '" & phone & "'")))
    End Sub

    <Fact>
    Public Sub PhoneClearedInDirectEntryTakesATypedNumber()
        Using host As New Form
            Dim phone As New NControlPhoneValue
            phone.NumberType = NControlPhoneValue.InputType.All
            phone.fnSetLocalCodeDirectTF = True
            host.Controls.Add(phone)
            host.Show()
            ' The number is cleared first, and then the three parts are typed. The middle part
            ' must stay enabled, and Text must join the parts with hyphens.
            phone.Text = ""
            Find(Of Control)(phone, "txtNum1").Text = "031"
            Find(Of Control)(phone, "txtNum2").Text = "123"
            Find(Of Control)(phone, "txtNum3").Text = "4567"
            Assert.True(Find(Of Control)(phone, "txtNum2").Enabled)
            Assert.Equal("031-123-4567", phone.Text)
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardComposesHangul()
        Using host As New Form
            Dim kb As New NControlKeyboard
            Dim tb As New TextBox
            host.Controls.Add(kb)
            host.Controls.Add(tb)
            host.Show()
            kb.fnSetTextBox = tb
            kb.fnSetKeyTypeHangleTF = True
            ' The private key handler is called with a label as sender. Keys are found by the
            ' CodeItems value stored in their Tag, and only the first matching label is used.
            Dim click As Reflection.MethodInfo = kb.GetType().GetMethod("lblKey1_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            For Each jamo As String In {"ㅎ", "ㅏ", "ㄴ"}
                Dim key As Label = Nothing
                For Each l As Label In AllLabels(kb)
                    If key Is Nothing AndAlso TypeOf l.Tag Is CodeItems AndAlso CType(l.Tag, CodeItems).ToString = jamo Then key = l
                Next
                click.Invoke(kb, {key, EventArgs.Empty})
            Next
            ' The three jamo typed one after another must compose into a single syllable in the
            ' text box.
            Assert.Equal("한", tb.Text)
        End Using
    End Sub

    ''' <summary>
    ''' Walks the tree depth first: each label is yielded before the labels nested inside it.
    ''' </summary>
    Private Shared Iterator Function AllLabels(ByVal root As Control) As IEnumerable(Of Label)
        For Each c As Control In root.Controls
            If TypeOf c Is Label Then Yield CType(c, Label)
            For Each l As Label In AllLabels(c)
                Yield l
            Next
        Next
    End Function

    <Fact>
    Public Sub MapViewOpensTheRoadViewPage()
        ' Cleared so that the assertion sees only the address opened by this button.
        InternetExplorer.Application.LastAddress = ""
        Using frm As New frmViewMap("서울 동작구 사당동", "1번지")
            frm.Show()
            frm.GetType().GetMethod("btnViewDoad_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        End Using
        Assert.Contains("DaumMap.asp?ViewDiv=R&Address=%EC%84%9C%EC%9A%B8+%EB%8F%99%EC%9E%91%EA%B5%AC+%EC%82%AC%EB%8B%B9%EB%8F%991%EB%B2%88%EC%A7%80", InternetExplorer.Application.LastAddress)
    End Sub

    <Fact>
    Public Sub MessageWindowHidesAfterItsAutoClose()
        DF.fnShowMsg("저장되었습니다 " & Tag, 1)
        Assert.True(DF.MessageBox.Visible)
        Assert.Equal("저장되었습니다 " & Tag, DF.MessageBox.txtMessage.Text)
        ' The test runs on the UI thread, so DoEvents lets the auto-close timer fire. The wait
        ' gives up after 4 seconds.
        Dim limit As Date = Now.AddSeconds(4)
        While DF.MessageBox.Visible AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        Assert.False(DF.MessageBox.Visible)
    End Sub

    <Fact>
    Public Sub ChartDrawsBarsOnThePanel()
        Using pnl As New Panel
            pnl.Size = New Drawing.Size(400, 300)
            Dim chart As New DF_CHART(pnl)
            ' Two x-axis items with one series each, valued 10 and 30, so the second bar should be
            ' about three times as tall as the first.
            chart.fnSetXAxisItemCount = 2
            chart.fnSetXAxisItemGraphCount = 1
            chart.fnSetXAxisColumn = {"수강생"}
            chart.fnSetXAxisHeader = {"1월", "2월"}
            chart.fnSetXAxisValues = New Single(,) {{10}, {30}}
            chart.Draw()
            ' The first series' bars are red; their heights, above the 50 px of headers and legend, follow the values.
            Dim bmp As Drawing.Bitmap = CType(pnl.BackgroundImage, Drawing.Bitmap)
            Dim heights As New List(Of Integer)
            Dim inBar As Boolean = False
            For x As Integer = 0 To bmp.Width - 1
                Dim n As Integer = 0
                ' Only rows above the bottom 50 pixels are scanned.
                For y As Integer = 0 To bmp.Height - 51
                    Dim c As Drawing.Color = bmp.GetPixel(x, y)
                    If c.R > 150 AndAlso c.G < 130 AndAlso c.B < 130 Then n += 1
                Next
                ' Neighbouring columns that contain red pixels form one bar, and the bar's height
                ' is the largest count in any of its columns.
                If n > 0 AndAlso Not inBar Then heights.Add(n)
                If n > 0 Then heights(heights.Count - 1) = Math.Max(n, heights(heights.Count - 1))
                inBar = n > 0
            Next
            Assert.Equal(2, heights.Count)
            Assert.True(heights(0) > 20)
            ' Allows 3 pixels either way; a first bar 40 pixels tall requires the second to be 117
            ' to 123.
            Assert.InRange(heights(1), heights(0) * 3 - 3, heights(0) * 3 + 3)
        End Using
    End Sub

    <Fact>
    Public Sub LevelGraphDrawsItsBars()
        Dim table As New DataTable
        table.Columns.Add("name")
        table.Columns.Add("level")
        For i As Integer = 0 To 4
            table.Rows.Add("L" & i, "4")
        Next
        Using bmp As New Drawing.Bitmap(100, 80)
            Using g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
                g.Clear(Drawing.Color.White)
                Dim ev As New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(0, 0, 100, 80), New Drawing.Rectangle(0, 0, 100, 80), Nothing)
                ' The method is private and Shared, so it is reached through reflection. It draws
                ' the five rows into the 100×80 frame starting at 0,0.
                GetType(DF_PRINT_PUBLIC).GetMethod("fnPrintLevelGraph", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, {ev, table, 0.0F, 0.0F, 100.0F, 80.0F})
            End Using
            ' The baseline is 10 above the frame's bottom (y = 70); a level of 4 gives bars 18 tall, 3 wide, every 15 from x = 15.
            For i As Integer = 0 To 3
                ' Bars span y = 52 to 70, so y = 60 lies inside them; x = 16, 31, 46 and 61 each
                ' lie one pixel inside a bar that starts at 15, 30, 45 and 60.
                Assert.Equal(Drawing.Color.Black.ToArgb, bmp.GetPixel(16 + 15 * i, 60).ToArgb)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MiniButtonRaisesOneClickPerMouseClick()
        Using host As New Form
            Dim btn As New NControlMiniButton
            AddHandler btn.Click, AddressOf MiniClicked
            host.Controls.Add(btn)
            host.Show()
            ' A mouse click as WinForms raises it on the control: press, Click, release.
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Dim args As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            ' The protected handlers of Control are called in the order of a real click. Only one
            ' Click may reach the handler, so the button must not raise another on release.
            GetType(Control).GetMethod("OnMouseDown", flags).Invoke(btn, {args})
            GetType(Control).GetMethod("OnClick", flags).Invoke(btn, {args})
            GetType(Control).GetMethod("OnMouseUp", flags).Invoke(btn, {args})
            Assert.Equal(1, MiniClicks)
        End Using
    End Sub

    <Fact>
    Public Sub ChoiceQuestionAfterAWrittenOneTakesAnAnswer()
        ' The Tag as an integer gives a poll index no earlier run used.
        Dim idx As Integer = CInt(Tag)
        ' Question 1 is a written answer (type B). Question 2 is a choice with two answers, where
        ' choosing answer 2 leads to question 5.
        Sql("PJ_NgramServerDB", "INSERT INTO Poll_Question (PollIdx, QuestionNumber, OrderNumber, QuestionText, AnswerType) VALUES (" & idx & ", 1, '1', 'why', 'B')")
        Sql("PJ_NgramServerDB", "INSERT INTO Poll_Question (PollIdx, QuestionNumber, OrderNumber, QuestionText, AnswerType, AnswerCount, Answer1, Answer2, Next2) " & _
            "VALUES (" & idx & ", 2, '2', 'which', 'A', 2, 'yes', 'no', 5)")
        Using host As New Form
            Dim uc As New ucPollItem
            host.Controls.Add(uc)
            host.Show()
            uc.fnSetPollQuestion(idx, 1)
            ' The same control is loaded with question 1 and then question 2. It must still accept
            ' the choice and report 5 as the next question.
            uc.fnSetPollQuestion(idx, 2)
            Find(Of RadioButton)(uc, "rdoAnswer2").Checked = True
            Assert.True(uc.fnGetValidPass)
            Assert.Equal(5, uc.fnGetNextQuestion)
        End Using
    End Sub

    <Fact>
    Public Sub ThreeMonthTermCoversThreeMonths()
        Using host As New Form
            Dim picker As New NControlDateTermPicker
            picker.SetPreNextTerm = NControlDateTermPicker.PreNextTermDiv.TermThreeMonth
            host.Controls.Add(picker)
            host.Show()
            Find(Of DateTimePicker)(picker, "dtpStartDate").Value = New Date(2024, 3, 10)
            ' A start of March 10 must end on May 31, the last day of the third month. .Date drops
            ' any time part.
            Assert.Equal(New Date(2024, 5, 31), picker.fnGetEndDate().Date)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptedDigitsDecryptBack()
        ' Encrypting and then decrypting with the same key must return the original digits.
        Assert.Equal("2024", DF.fnReturnDecrypt(DF.fnReturnEncrypt("2024", "1234"), "1234"))
    End Sub
End Class
