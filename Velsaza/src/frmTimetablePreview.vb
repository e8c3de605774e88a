' Shows a read-only weekly timetable for one subject and can print it. The Load handler reads the
' subject's period scheme and its period times into the DataTime arrays and sets countTime.
' GeneCalendar then builds an 8-column grid of panel and label cells from that count, and
' InitCalendar fills the weekday cells from Subject_Timetable; InitCalendar must run after
' GeneCalendar because it writes into the created labels by index. Every pass over the grid walks
' the cells row by row with a running index, so the cell in row r and column c (both 0-based) is
' index r*8+c, with row 0 the weekday header and column 0 the period labels. The print handler
' draws the same grid on paper by reading back the label texts.
Option Explicit On

Imports System.Data.SqlClient
Public Class frmTimetablePreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One connection and one command are shared by Load and InitCalendar; each opens and closes
    ''' the connection in its own Finally and clears the parameters before reuse.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Arrays are declared with upper bound MaxCount, so each holds 334 entries; at 8 cells per row
    ''' the grid fits at most 41 rows, that is 40 periods plus the header.
    ''' </summary>
    Const MaxCount As Integer = 333
    Dim pnlDayContent(MaxCount) As Panel
    Dim lblSubject(MaxCount) As Label
    Dim lblTeacher(MaxCount) As Label
    ''' <summary>
    ''' Filled by Load in TimeOrder order; entry k describes grid row k+1, and DataTimeOrder keeps
    ''' TimeOrder + 1 as the number shown on screen.
    ''' </summary>
    Dim DataTimeOrder(MaxCount) As Integer
    Dim DataTimeStart(MaxCount) As Date
    Dim DataTimeEnd(MaxCount) As Date
    ''' <summary>
    ''' Number of period rows read in Load; 0 makes InitCalendar skip all work and leaves only the
    ''' header row.
    ''' </summary>
    Dim countTime As Integer = 0
    ''' <summary>
    ''' Set by GeneCalendar to the number of cells created, (countTime + 1) * 8, and used by
    ''' InitCalendar as the bound for indexes computed from data.
    ''' </summary>
    Dim MaxCountTeacher As Integer = 0
    Dim MaxCountMember As Integer = 0

    ''' <summary>
    ''' Set by the caller before showing the form; Load looks up SubjectTime from it and overwrites
    ''' any value given here.
    ''' </summary>
    Public SubjectName As String = ""
    Public SubjectTime As String = ""
    Dim initComplete As Boolean = False

    Private Sub frmTimetableConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " + Text)
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' First query maps the subject to its period scheme, which selects the TimeTable rows
            ' read next.
            cmdSQL.CommandText = "SELECT SubjectTime FROM Subject WHERE Subject=@Subject "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Subject", SqlDbType.VarChar).Value = SubjectName
            End With
            SubjectTime = cmdSQL.ExecuteScalar()


            cmdSQL.CommandText = "SELECT TimeOrder, TimeStart, TimeEnd FROM TimeTable WHERE TimeDiv=@TimeDiv ORDER BY TimeOrder "
            With cmdSQL.Parameters
                .Clear()
                .Add("@TimeDiv", SqlDbType.VarChar).Value = SubjectTime
            End With
            dr = cmdSQL.ExecuteReader()

            ' Counts the period rows read; it becomes countTime below.
            Dim z As Integer = 0
            If dr.HasRows Then
                Do While dr.Read()
                    DataTimeOrder(z) = CType(dr("TimeOrder"), Integer) + 1
                    DataTimeStart(z) = dr("TimeStart")
                    DataTimeEnd(z) = dr("TimeEnd")
                    z += 1
                Loop
            Else
                ' With no period rows, users allowed to modify subjects are offered to set up the
                ' periods now and others get a warning; in every branch this form's DialogResult
                ' is set to Cancel, even when setup succeeds.
                If VARS.PERMIT_SUBJECTMODIFY Then
                    If MsgBox("정상적인 시간표 작동을 위해서 수업의 교시를 설정 하여야합니다." + vbCrLf + _
                        "지금 설정하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        Try
                            Me.DialogResult = Windows.Forms.DialogResult.Cancel

                            Dim frmSubjectAdd2 As New frmSubjectAdd2
                            frmSubjectAdd2.SubjectName = SubjectName
                            frmSubjectAdd2.ActionCode = 1
                            ' The timetable config form opens only when the subject dialog returns
                            ' OK and a combo entry past the first one is selected.
                            If frmSubjectAdd2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                If frmSubjectAdd2.cboSubjectTime.SelectedIndex > 0 Then
                                    Dim frmTimetableConfig As New frmTimetableConfig
                                    frmTimetableConfig.SubjectName = frmSubjectAdd2.txtSubject.Text
                                    frmTimetableConfig.SubjectTime = frmSubjectAdd2.cboSubjectTime.Text
                                    frmTimetableConfig.ShowDialog()
                                End If
                            End If
                        Catch ex As Exception
                            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                        End Try
                    Else
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    End If
                Else
                    MsgBox("수업의 교시 설정이 되지않아서 시간표를 표시할 수 없습니다.", MsgBoxStyle.Exclamation)
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            End If

            dr.Close()
            ' countTime is set only when the whole read succeeded; an exception before this point
            ' leaves it 0.
            countTime = z
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' GeneCalendar runs even after a failure so the header row still appears; InitCalendar
        ' then returns at once when countTime is 0.
        GeneCalendar()
        initComplete = True

        InitCalendar()
    End Sub

    ''' <summary>
    ''' Creates the grid controls once: countTime + 1 rows by 8 columns, each cell a panel holding a
    ''' teacher label and a subject label docked to the top. Row 1 holds weekday headers (column 1
    ''' blank, Sunday red, Saturday blue), column 1 holds period labels, and only body cells get
    ''' hover handlers. Index i advances once per cell, so InitCalendar and the print code can reach
    ''' cells with the same row*8+column arithmetic.
    ''' </summary>
    Private Sub GeneCalendar()
        Dim i As Integer = 0
        Dim changeLine As Integer
        Dim TopMargin As Integer = 0
        Dim nowLeft As Integer
        Dim nowTop As Integer


        Dim wwidth As Integer = 90
        Dim hheight As Integer = 40
        Dim margin As Integer = 0
        TopMargin = 0

        ' 8 columns of 90 px give 720; the height is a 30 px header plus countTime rows of 40 px
        ' plus 1 px.
        pnlRealContent.Size = New Size(720, countTime * 40 + 31)

        For changeLine = 1 To countTime + 1
            For nowLeft = 1 To 8
                pnlDayContent(i) = New Panel
                lblSubject(i) = New Label
                lblTeacher(i) = New Label

                pnlDayContent(i).Parent = pnlRealContent
                pnlDayContent(i).BackColor = Color.White
                ' Sizes one pixel below the 90 and 40 px pitch leave a 1 px gap between cells,
                ' through which the parent panel shows.
                pnlDayContent(i).Width = wwidth - 1

                If changeLine = 1 Then
                    pnlDayContent(i).Height = 30
                    pnlDayContent(i).Left = (nowLeft - 1) * wwidth
                    pnlDayContent(i).Top = 0
                Else
                    pnlDayContent(i).Height = hheight - 1
                    pnlDayContent(i).Left = (nowLeft - 1) * wwidth
                    ' Body rows start right under the 30 px header: changeLine 2 gives Top = 40 -
                    ' 9 = 31, changeLine 3 gives 71.
                    pnlDayContent(i).Top = (changeLine - 1) * hheight - (hheight - 31)
                End If


                lblTeacher(i).Parent = pnlDayContent(i)
                lblTeacher(i).BorderStyle = BorderStyle.None
                lblTeacher(i).TextAlign = ContentAlignment.MiddleCenter
                lblTeacher(i).Height = 20
                lblTeacher(i).Dock = DockStyle.Top

                lblSubject(i).Parent = pnlDayContent(i)
                lblSubject(i).BorderStyle = BorderStyle.None
                lblSubject(i).TextAlign = ContentAlignment.MiddleCenter
                lblSubject(i).Height = 20
                lblSubject(i).Dock = DockStyle.Top

                ' Header row: the subject label fills the whole panel and the teacher label is
                ' hidden.
                If changeLine = 1 Then
                    lblSubject(i).Cursor = Cursors.Default
                    lblSubject(i).Dock = DockStyle.Fill
                    lblSubject(i).BackColor = Color.Gainsboro
                    lblTeacher(i).Visible = False

                    Select Case nowLeft
                        Case 1
                        Case 2
                            lblSubject(i).Text = "일요일"
                            lblSubject(i).ForeColor = Color.Red
                        Case 3
                            lblSubject(i).Text = "월요일"
                        Case 4
                            lblSubject(i).Text = "화요일"
                        Case 5
                            lblSubject(i).Text = "수요일"
                        Case 6
                            lblSubject(i).Text = "목요일"
                        Case 7
                            lblSubject(i).Text = "금요일"
                        Case 8
                            lblSubject(i).Text = "토요일"
                            lblSubject(i).ForeColor = Color.Blue
                        Case Else

                    End Select
                Else
                    lblSubject(i).Text = ""
                End If

                ' Period column: row changeLine uses time entry changeLine - 2, so row 2 shows
                ' DataTimeOrder(0) with the first start and end times as HH:mm.
                If nowLeft = 1 Then
                    lblSubject(i).Cursor = Cursors.Default
                    lblSubject(i).Dock = DockStyle.Fill
                    lblSubject(i).BackColor = Color.WhiteSmoke
                    lblTeacher(i).Visible = False

                    Select Case changeLine
                        Case 1
                        Case Else
                            lblSubject(i).Font = New Font("굴림", 9)
                            lblSubject(i).Text = DataTimeOrder(changeLine - 2).ToString & "교시" + vbCrLf + _
                                    "(" + Format(DataTimeStart(changeLine - 2), "HH:mm") + "~" + Format(DataTimeEnd(changeLine - 2), "HH:mm") + ")"
                    End Select
                End If


                ' Only body cells react to hover; the header row and the period column keep their
                ' colours.
                If nowLeft > 1 And changeLine > 1 Then
                    AddHandler lblSubject(i).MouseEnter, AddressOf SubjectMouseEnter
                    AddHandler lblSubject(i).MouseLeave, AddressOf SubjectMouseLeave
                End If

                i += 1
            Next
        Next

        MaxCountTeacher = i
    End Sub

    ''' <summary>
    ''' Hover turns the label text red on enter and back to black on leave; sender is used through a
    ''' late-bound member call. Focus moves to Panel1, as in the click handlers.
    ''' </summary>
    Private Sub SubjectMouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Panel1.Focus()
        sender.forecolor = Color.Red
    End Sub


    Private Sub SubjectMouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sender.forecolor = Color.Black
    End Sub

    Private Sub FocusMove(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Panel1.Focus()
    End Sub

    Private Sub pnlContent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlContent.Click
        Me.Panel1.Focus()
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        Me.Panel1.Focus()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked, so switching
    ''' between rdoClass and rdoTeacher rebuilds the cell text; InitCalendar reads rdoClass to
    ''' choose the second line.
    ''' </summary>
    Private Sub rdoTeacher_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoTeacher.CheckedChanged
        InitCalendar()
    End Sub

    ''' <summary>
    ''' Clears every body cell, then runs one query per weekday and paints each returned slot into
    ''' its cell. It needs GeneCalendar to have created the labels, and callers re-run it after the
    ''' timetable changes or the class/teacher choice flips.
    ''' </summary>
    Private Sub InitCalendar()
        Dim i As Integer = 0
        If countTime = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim changeLine As Integer
        Dim nowLeft As Integer = 0
        Dim nowTop As Integer = 0
        Dim changeWeekDay As Integer = 0

        Dim iDayWeek As String


        Try
            For changeLine = 1 To countTime + 1
                For nowLeft = 1 To 8
                    ' The reset pass walks the same row-major order as GeneCalendar; Tag 0, white
                    ' colour and an empty tooltip mark a cell as empty.
                    If nowLeft > 1 And changeLine > 1 Then
                        lblTeacher(i).Text = ""
                        lblSubject(i).Text = ""
                        lblSubject(i).Tag = 0
                        ttSubjectName.SetToolTip(lblSubject(i), "")
                        lblSubject(i).BackColor = Color.White
                        lblTeacher(i).BackColor = Color.White
                        lblSubject(i).Cursor = Cursors.Default
                        lblTeacher(i).Cursor = Cursors.Default
                    End If

                    i += 1
                Next
            Next
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

        Try
            strConn.Open()

            iDayWeek = "월요일"
            ' changeWeekDay 1 to 7 runs Sunday to Saturday, which is also that day's grid column
            ' index, so it is added directly to the row offset below.
            For changeWeekDay = 1 To 7
                Select Case changeWeekDay
                    Case 1
                        iDayWeek = "일요일"
                    Case 2
                        iDayWeek = "월요일"
                    Case 3
                        iDayWeek = "화요일"
                    Case 4
                        iDayWeek = "수요일"
                    Case 5
                        iDayWeek = "목요일"
                    Case 6
                        iDayWeek = "금요일"
                    Case 7
                        iDayWeek = "토요일"
                End Select

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@weekday", SqlDbType.VarChar).Value = iDayWeek
                    .Add("@SubjectName", SqlDbType.VarChar).Value = SubjectName
                End With

                cmdSQL.CommandText = "SELECT subject, d_subjectdetail, d_class AS rowdata, d_teacher, d_timetable, d_color " & _
                                        "FROM Subject_Timetable " & _
                                       "WHERE subject=@SubjectName AND d_weekday=@weekday "
                dr = cmdSQL.ExecuteReader()

                If dr.HasRows Then
                    While dr.Read()
                        ' The Try around each row keeps one bad row from stopping the rest of that
                        ' weekday.
                        Try
                            ' Cell index from period row and weekday: d_timetable 2 on Monday
                            ' (changeWeekDay 2) gives 2*8+2 = 18, the third row and third column.
                            ' Values past the last created row are dropped by the MaxCountTeacher
                            ' check.
                            i = CType(dr("d_timetable"), Integer) * 8 + changeWeekDay

                            If i < MaxCountTeacher Then
                                ' d_color is taken as a colour name, and both labels take it so
                                ' the whole cell is tinted.
                                lblSubject(i).BackColor = Color.FromName(dr("d_color"))
                                lblTeacher(i).BackColor = Color.FromName(dr("d_color"))

                                ' Names longer than 5 characters are cut to 5 plus two dots, with
                                ' the full text as tooltip; a 7-character name shows its first 5
                                ' characters followed by "..".
                                If dr("d_subjectdetail").ToString.Length > 5 Then
                                    lblSubject(i).Text = dr("d_subjectdetail").ToString.Substring(0, 5) + ".."
                                    ttSubjectName.SetToolTip(lblSubject(i), dr("d_subjectdetail").ToString)
                                Else
                                    lblSubject(i).Text = dr("d_subjectdetail").ToString
                                End If

                                ' The second line shows the class (d_class, read as rowdata) or
                                ' the teacher, depending on the radio selection.
                                If rdoClass.Checked Then
                                    lblTeacher(i).Text = dr("rowdata")
                                Else
                                    lblTeacher(i).Text = dr("d_teacher")
                                End If

                                ' A filled cell carries its own index in Tag, an empty one 0.
                                lblSubject(i).Tag = i
                                lblTeacher(i).Tag = i
                            End If
                        Catch ex As Exception
                            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                        End Try
                    End While
                End If
                ' The reader must be closed before the next weekday's query runs on the same
                ' connection.
                dr.Close()

            Next
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prints through a maximised preview: pd_PrintPage renders the page for the preview, and
    ''' pd.Print renders it again for the printer when the preview returns OK. Landscape layout and
    ''' margins come from the VARS print settings.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim pd As New System.Drawing.Printing.PrintDocument
        ' With no printer installed the click ends with a message before any document setup.
        If Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Try
            Dim pv As New PrintPreviewDialog
            pd.DocumentName = "시간표"
            pd.DefaultPageSettings.Landscape = True

            pd.OriginAtMargins = VARS.PRINT_HORIZON
            pd.DefaultPageSettings.Margins.Top = VARS.PRINT_HORIZON_TOP
            pd.DefaultPageSettings.Margins.Left = VARS.PRINT_HORIZON_LEFT

            pv.Document = pd
            ' The preview window icon is read from the embedded resource stream of the running
            ' assembly.
            pv.Icon = New System.Drawing.Icon(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Velsaza.icon1.ico"))
            pv.WindowState = FormWindowState.Maximized
            Dim result As DialogResult = pv.ShowDialog()

            If result = DialogResult.OK Then
                pd.Print()
            End If
            pv.Dispose()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            pd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the timetable editor for this subject and reloads the cells only when it returns OK;
    ''' the grid is not rebuilt, so countTime from Load still bounds the rows.
    ''' </summary>
    Private Sub btnTimeTableAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeTableAdd.Click
        Try

            Dim frmTimetableConfig As New frmTimetableConfig()
            frmTimetableConfig.SubjectName = SubjectName
            frmTimetableConfig.SubjectTime = SubjectTime
            If frmTimetableConfig.ShowDialog() = Windows.Forms.DialogResult.OK Then
                InitCalendar()
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Draws one landscape page in millimetres: the title and subject name centred at x = 145, then
    ''' a table from x = 30 and y = 40 with 31 mm columns and 9 mm rows. The text of the on-screen
    ''' labels is copied into the cells, and optional footer lines follow. At most 15 period rows
    ''' are printed, and HasMorePages is always False, so any later periods do not appear.
    ''' </summary>
    Public Sub pd_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim sf As New StringFormat
        Dim sf1 As New StringFormat
        Dim sf2 As New StringFormat
        Dim print_font As Font
        Dim print_font2 As Font
        Dim print_font3 As Font
        Dim print_font4 As Font

        Dim print_pen As Pen
        Dim print_pen2 As Pen
        Dim start_point As Single
        Dim end_point As Integer
        Dim printvalue As String
        Dim subtitle As String

        Dim changeWeekDay As Integer = 0
        Dim changeLine As Integer = 0
        Dim i As Integer = 0

        Dim HORIZON_MARGIN As Single = 30
        Dim WIDTH_MARGIN As Single
        Dim YMargin As Single = 20
        Dim startLineY As Integer = 9
        Dim startLineX As Integer = 31

        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        sf1.Alignment = StringAlignment.Far
        sf1.LineAlignment = StringAlignment.Center
        sf2.Alignment = StringAlignment.Near
        sf2.LineAlignment = StringAlignment.Center

        start_point = 145
        subtitle = ""


        ' All coordinates below are in millimetres.
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter


        If Not VARS.PRINT_LOGO_S Is Nothing Then
            ev.Graphics.DrawImage(VARS.PRINT_LOGO_S, 5, 5, 20, 20)
        End If

        If Not VARS.PRINT_LOGO_L Is Nothing Then
            ' The large logo is drawn first, centred on start_point (85 to 205 mm across), so the
            ' table is drawn over it.
            ev.Graphics.DrawImage(VARS.PRINT_LOGO_L, start_point - 60, 45, 120, 120)
        End If

        fnDrawString(ev.Graphics, "수 업 시 간 표", VARS.PRINT_TITLE_FONT, Brushes.Black, start_point, YMargin, sf)
        YMargin += 10
        fnDrawString(ev.Graphics, SubjectName, VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, start_point, YMargin, sf)

        ' Vertical lines fall at x = 30, 61, ... 247, with weekday titles centred in each column
        ' at y = 45; Sunday is red, Saturday blue and column 1 blank.
        For i = 1 To 8
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, (i - 1) * startLineX + HORIZON_MARGIN, 40, (i - 1) * startLineX + HORIZON_MARGIN, 185)

            Select Case i
                Case 1
                    subtitle = ""
                Case 2
                    subtitle = "일요일"
                Case 3
                    subtitle = "월요일"
                Case 4
                    subtitle = "화요일"
                Case 5
                    subtitle = "수요일"
                Case 6
                    subtitle = "목요일"
                Case 7
                    subtitle = "금요일"
                Case 8
                    subtitle = "토요일"
            End Select

            Select Case i
                Case 2
                    fnDrawString(ev.Graphics, subtitle, VARS.PRINT_TABLE_TITLE_FONT, Brushes.Red, (i - 1) * startLineX + HORIZON_MARGIN + startLineX / 2, 45, sf)
                Case 8
                    fnDrawString(ev.Graphics, subtitle, VARS.PRINT_TABLE_TITLE_FONT, Brushes.Blue, (i - 1) * startLineX + HORIZON_MARGIN + startLineX / 2, 45, sf)
                Case Else
                    fnDrawString(ev.Graphics, subtitle, VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, (i - 1) * startLineX + HORIZON_MARGIN + startLineX / 2, 45, sf)
            End Select

        Next

        ' 16 horizontal lines every 9 mm run from y = 40 to 175, and the outline rectangle closes
        ' the bottom at 185. Line i's row gets a period label only when that period exists
        ' (countTime > i - 2), numbered i - 1 rather than from DataTimeOrder.
        For i = 1 To 16
            ev.Graphics.DrawLine(VARS.PEN_TABLE_INLINE, HORIZON_MARGIN, (i - 1) * startLineY + 40, HORIZON_MARGIN + 250, (i - 1) * startLineY + 40)

            If i > 1 And countTime > i - 2 Then
                fnDrawString(ev.Graphics, (i - 1) & "교시" + vbCrLf + _
                                       "(" + Format(DataTimeStart(i - 2), "HH:mm") + "~" + Format(DataTimeEnd(i - 2), "HH:mm") + ")", VARS.PRINT_TABLE_SUBTITLE_FONT, Brushes.Black, HORIZON_MARGIN + startLineX / 2, (i - 1) * startLineY + 40 + startLineY / 2, sf)
            End If
        Next


        ev.Graphics.DrawRectangle(VARS.PEN_TABLE_OUTLINE, HORIZON_MARGIN, 40, 250, 145)


        i = 0
        ' Body cells reuse the screen index order: at 8 cells per row, i matches GeneCalendar's
        ' index for the same row and column. The Monday cell of the first period row is centred at
        ' x = 2*31 + 30 + 15.5 = 107.5 and y = 9 + 40 + 4.5 = 53.5.
        For changeLine = 1 To Math.Min(countTime, 15) + 1
            For changeWeekDay = 1 To 8
                If changeWeekDay > 1 And changeLine > 1 Then
                    printvalue = lblSubject(i).Text & vbCrLf & lblTeacher(i).Text

                    fnDrawString(ev.Graphics, printvalue, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, (changeWeekDay - 1) * startLineX + HORIZON_MARGIN + startLineX / 2, (changeLine - 1) * startLineY + 40 + startLineY / 2, sf)
                End If

                i += 1
            Next
        Next


        ' The footer sits at y = YMargin + 160 = 190: the date left-aligned from x = 30, the
        ' academy name and phone right-aligned to x = 280.
        If VARS.PRINT_OR_NOT_DATE = True Then
            fnDrawString(ev.Graphics, "출력일자 : " & Now.ToShortDateString, VARS.PRINT_FOOTER_FONT, Brushes.Black, HORIZON_MARGIN, YMargin + 160, sf2)
        End If

        If VARS.PRINT_OR_NOT_ACANAME = True Then
            fnDrawString(ev.Graphics, VARS.ACADEMY_NAME & " " & VARS.ACADEMY_TEL, VARS.PRINT_FOOTER_FONT, Brushes.Black, 280, YMargin + 160, sf1)
        End If

        ev.HasMorePages = False
    End Sub


End Class
