' Shows and prints a one-page tuition payment certificate for the member whose code the caller
' puts in MemberCode. On load the form reads the academy's company details, the member's name, ID
' number and address, a parent's name and ID from the family table, and the tuition paid in each
' month of the year chosen in dtpYear, and fills the text boxes with them. The user can then edit
' those boxes. The twelve monthly boxes are reformatted on focus and on leave, and each leave
' recomputes the yearly total. Print and preview both attach pd_PrintPage, which draws the whole
' form in millimetres from the current box contents and the academy fields.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports NControlLibrary

Public Class frmPaymentCeritfi
    ''' <summary>
    ''' One connection and one command are shared by every query in the form; each method opens the
    ''' connection and closes it in its Finally block, so the queries must run one after another and
    ''' never nest.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    ''' <summary>
    ''' Reader field reused by every query in turn.
    ''' </summary>
    Dim dr As SqlDataReader

    ''' <summary>
    ''' Member code used by the member, family and payment queries; it must be set before the form
    ''' loads, because Load runs those queries at once.
    ''' </summary>
    Public MemberCode As String

    ''' <summary>
    ''' Academy business number, phone and address, filled by Load and read only by pd_PrintPage;
    ''' they stay empty strings when no academy row is found.
    ''' </summary>
    Dim strAcademyNymber As String = ""
    Dim strAcademyTel As String = ""
    Dim strAcademyAddress As String = ""


#Region "프로그램 초기화 및 설정"
    ''' <summary>
    ''' Reads the academy's details first, then fills the member, payment and total boxes in that
    ''' order; UpdatePaymentSum must run after UpdatePaymentInfo because it adds up the monthly
    ''' boxes that method fills.
    ''' </summary>
    Private Sub frmPaymentCeritfi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        ' 학원 기본값 읽어오기
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' The academy row and its company info are joined on AdminCode; the company name goes
            ' to txtPdName, which the printout shows on the academy head's signature line, while
            ' number, phone and address go to the fields.
            cmdSQL.CommandText = "SELECT B.CompanyName, B.CompanyNum, A.Tel, B.CompanyAddress FROM Velsaza..Academy A JOIN Velsaza..Academy_CompanyInfo B ON A.AdminCode=B.AdminCode WHERE A.AdminCode=@AdminCode "
            With cmdSQL.Parameters
                .Clear()
                .Add("@admincode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                ' If several rows match, the values of the last row read are kept.
                While dr.Read
                    txtPdName.Text = dr("CompanyName")
                    strAcademyNymber = dr("CompanyNum")
                    strAcademyTel = dr("Tel")
                    strAcademyAddress = dr("CompanyAddress")
                End While
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default  '마우스커서 원래대로
        End Try

        ' Without a stamp image the option is unchecked and locked, so the printout never tries to
        ' draw a stamp.
        If VARS.PRINT_RECEIPT_DOJANG_IMAGE Is Nothing Then
            Me.chkIsPrintDojang.Checked = False
            Me.chkIsPrintDojang.Enabled = False
        End If


        UpdateMemberInfo()
        UpdatePaymentInfo()
        UpdatePaymentSum()
    End Sub
    ''' <summary>
    ''' Resets the shared LOCK_CURRENT_MINUTES counter to zero whenever the mouse moves over the
    ''' form.
    ''' </summary>
    Private Sub HookingInit(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        LOCK_CURRENT_MINUTES = 0
    End Sub

    ''' <summary>
    ''' Fills the student's boxes from the Member row and the payer's boxes from a Member_Family row
    ''' whose relation is a father or mother term; if no such family row exists, the payer boxes
    ''' keep whatever they held.
    ''' </summary>
    Private Sub UpdateMemberInfo()
        Try
            strConn.Open()
            cmdSQL.CommandText = "SELECT name, jumin, address1, address2 FROM Member WHERE code=@code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
            End With
            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                While dr.Read
                    ' name and jumin are assigned without ToString, so a null in either raises an
                    ' exception, the Catch reports it and the remaining boxes are left unfilled;
                    ' the address columns go through ToString and Trim, so nulls become empty
                    ' text.
                    txtName.Text = dr("name")
                    txtJumin.Text = dr("jumin")
                    txtAddress1.Text = dr("address1").ToString.Trim
                    txtAddress2.Text = dr("address2").ToString.Trim
                End While
            End If
            dr.Close()

            ' The parameter list is not cleared, so the @code value set above is reused by this
            ' second query.
            cmdSQL.CommandText = "SELECT f_name, f_jumin, f_realation FROM Member_Family WHERE code=@code "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' Relation values are matched as exact strings; with both parents on file, the
                    ' one read last overwrites the other.
                    Select Case dr("f_realation")
                        Case "부", "아버지", "아빠", "父", "모", "어머니", "엄마", "母"
                            txtPayName.Text = dr("f_name")
                            txtPayJumin.Text = dr("f_jumin")
                    End Select
                End While
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Resets all twelve month boxes to "0" first so months with no payment rows print as zero,
    ''' then writes the summed tuition for each month of dtpYear's year into the matching box.
    ''' </summary>
    Private Sub UpdatePaymentInfo()
        txtPay1.Text = "0"
        txtPay2.Text = "0"
        txtPay3.Text = "0"
        txtPay4.Text = "0"
        txtPay5.Text = "0"
        txtPay6.Text = "0"
        txtPay7.Text = "0"
        txtPay8.Text = "0"
        txtPay9.Text = "0"
        txtPay10.Text = "0"
        txtPay11.Text = "0"
        txtPay12.Text = "0"

        Try
            strConn.Open()
            ' Only rows whose pricetitle is the tuition label and whose payyear equals the year
            ' part of dtpYear are summed, one row per paymonth; for example, two payments of 50000
            ' in March give one row with paymonth 3 and payment 100000, shown in txtPay3.
            cmdSQL.CommandText = "SELECT SUM(payment) payment, paymonth FROM Member_Payment WHERE code=@code AND pricetitle='수강료' AND payyear=YEAR(@PayDate) GROUP BY paymonth "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
                .Add("@PayDate", SqlDbType.DateTime).Value = dtpYear.Value
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    ' A paymonth outside 1 to 12 matches no case and is ignored.
                    Select Case dr("paymonth")
                        Case 1
                            Me.txtPay1.Text = NPASS.FormatComma(dr("payment"))
                        Case 2
                            Me.txtPay2.Text = NPASS.FormatComma(dr("payment"))
                        Case 3
                            Me.txtPay3.Text = NPASS.FormatComma(dr("payment"))

                        Case 4
                            Me.txtPay4.Text = NPASS.FormatComma(dr("payment"))
                        Case 5
                            Me.txtPay5.Text = NPASS.FormatComma(dr("payment"))

                        Case 6
                            Me.txtPay6.Text = NPASS.FormatComma(dr("payment"))
                        Case 7
                            Me.txtPay7.Text = NPASS.FormatComma(dr("payment"))
                        Case 8
                            Me.txtPay8.Text = NPASS.FormatComma(dr("payment"))
                        Case 9
                            Me.txtPay9.Text = NPASS.FormatComma(dr("payment"))
                        Case 10
                            Me.txtPay10.Text = NPASS.FormatComma(dr("payment"))
                        Case 11
                            Me.txtPay11.Text = NPASS.FormatComma(dr("payment"))
                        Case 12
                            Me.txtPay12.Text = NPASS.FormatComma(dr("payment"))
                    End Select
                End While
            End If
            dr.Close()

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub
#End Region

#Region "내 정보 유효성 검사 및 변환"
    ''' <summary>
    ''' Lets through backspace (8), delete (127) and any character Char.IsNumber accepts; every
    ''' other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtJumin.KeyPress, txtPayJumin.KeyPress, txtDayPerWeek.KeyPress, txtHourPerDay.KeyPress, txtPay1.KeyPress, txtPay2.KeyPress, txtPay3.KeyPress, txtPay4.KeyPress, txtPay5.KeyPress, txtPay6.KeyPress, txtPay7.KeyPress, txtPay8.KeyPress, txtPay9.KeyPress, txtPay10.KeyPress, txtPay11.KeyPress, txtPay12.KeyPress
        If e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Then
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On entering a month box its text is passed through NPASS.FormatInteger, and on leaving it is
    ''' passed back through NPASS.FormatComma, so the boxes switch between the editing form and the
    ''' comma-grouped display form.
    ''' </summary>
    Private Sub txtPay_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPay1.GotFocus, txtPay2.GotFocus, txtPay3.GotFocus, txtPay4.GotFocus, txtPay5.GotFocus, txtPay6.GotFocus, txtPay7.GotFocus, txtPay8.GotFocus, txtPay9.GotFocus, txtPay10.GotFocus, txtPay11.GotFocus, txtPay12.GotFocus
        Dim temp_PaySum As String = ""
        temp_PaySum = CType(sender, TextBox).Text
        CType(sender, TextBox).Text = NPASS.FormatInteger(temp_PaySum)
    End Sub

    ''' <summary>
    ''' Leaving a month box also recomputes txtPayAll, so the total follows each edit.
    ''' </summary>
    Private Sub txtPay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPay1.Leave, txtPay2.Leave, txtPay3.Leave, txtPay4.Leave, txtPay5.Leave, txtPay6.Leave, txtPay7.Leave, txtPay8.Leave, txtPay9.Leave, txtPay10.Leave, txtPay11.Leave, txtPay12.Leave
        Dim temp_PaySum As String = ""
        temp_PaySum = CType(sender, TextBox).Text
        CType(sender, TextBox).Text = NPASS.FormatComma(temp_PaySum)

        UpdatePaymentSum()
    End Sub

    ''' <summary>
    ''' Hyphens are removed while editing so the OnlyNumber filter and the 13-character check in
    ''' txtJumin_Leave see digits only.
    ''' </summary>
    Private Sub txtJumin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin.GotFocus, txtPayJumin.GotFocus
        Dim temp_Jumin As String = ""
        temp_Jumin = CType(sender, TextBox).Text

        CType(sender, TextBox).Text = temp_Jumin.Replace("-", "")

    End Sub

    Private Sub txtJumin_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin.Leave, txtPayJumin.Leave
        Dim temp_Jumin As String = ""
        temp_Jumin = CType(sender, TextBox).Text

        ' Only text of exactly 13 characters gets a hyphen after the sixth, e.g. "1234561234567"
        ' becomes "123456-1234567"; any other length is left as typed.
        If temp_Jumin.Length = 13 Then
            CType(sender, TextBox).Text = temp_Jumin.Substring(0, 6) & "-" & temp_Jumin.Substring(6, 7)
        End If

    End Sub

    ''' <summary>
    ''' Changing the year reloads the monthly boxes; txtPayAll is not recomputed here and is
    ''' refreshed on the next month-box leave, print or preview.
    ''' </summary>
    Private Sub dtpYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpYear.ValueChanged
        UpdatePaymentInfo()

    End Sub

    ''' <summary>
    ''' Adds the twelve month boxes with CInt and writes the comma-formatted sum to txtPayAll; if
    ''' any box cannot be converted, for example one left empty, CInt throws, the error is reported
    ''' and txtPayAll keeps its previous value.
    ''' </summary>
    Private Sub UpdatePaymentSum()
        Dim temp_PaySum As Integer = 0
        Try
            temp_PaySum = CInt(txtPay1.Text) + CInt(txtPay2.Text) + CInt(txtPay3.Text) + CInt(txtPay4.Text) + CInt(txtPay5.Text) + CInt(txtPay6.Text) + CInt(txtPay7.Text) + CInt(txtPay8.Text) + CInt(txtPay9.Text) + CInt(txtPay10.Text) + CInt(txtPay11.Text) + CInt(txtPay12.Text)
            txtPayAll.Text = NPASS.FormatComma(CStr(temp_PaySum))
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Refreshes the total, stops when no printer is installed, then shows a print dialog and
    ''' prints one page through pd_PrintPage only when the user confirms.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        UpdatePaymentSum() ' 최종 종액 저장

        'PrintDocument 클래스 사용 준비
        Dim pd As New System.Drawing.Printing.PrintDocument

        '프린터 설치 확인
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '인쇄 이벤트 설정
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

        Try
            Dim dialog As New PrintDialog
            pd.DocumentName = "납입증명서"
            pd.DefaultPageSettings.Landscape = False
            ' When PRINT_MARGIN is True the drawing origin moves to the top-left margin, so every
            ' millimetre coordinate in pd_PrintPage is shifted by PRINT_MARGIN_LEFT and
            ' PRINT_MARGIN_TOP.
            pd.OriginAtMargins = PRINT_MARGIN
            pd.DefaultPageSettings.Margins.Top = PRINT_MARGIN_TOP
            pd.DefaultPageSettings.Margins.Left = PRINT_MARGIN_LEFT
            dialog.Document = pd
            Dim result As DialogResult = dialog.ShowDialog()
            If result = System.Windows.Forms.DialogResult.OK Then
                ' The log entry records member code, student name and purpose, and is written
                ' before printing starts.
                fnAddWorking("납입 증명서 출력(" & MemberCode & "/" & txtName.Text & "/" & txtPayWhy.Text & ")")
                pd.Print()
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Same setup as btnPrint_Click, but the page is shown in a maximized preview window that uses
    ''' the icon embedded as Velsaza.icon1.ico; the log entry is written after the preview closes,
    ''' whatever the user did in it.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        UpdatePaymentSum() ' 최종 종액 저장

        'PrintDocument 클래스 사용 준비
        Dim pd As New System.Drawing.Printing.PrintDocument

        '프린터 설치 확인
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '인쇄 이벤트 설정
        AddHandler pd.PrintPage, AddressOf Me.pd_PrintPage

        Try
            Dim dialog As New PrintPreviewDialog
            pd.DocumentName = "납입증명서"
            pd.DefaultPageSettings.Landscape = False
            pd.OriginAtMargins = PRINT_MARGIN
            pd.DefaultPageSettings.Margins.Top = PRINT_MARGIN_TOP
            pd.DefaultPageSettings.Margins.Left = PRINT_MARGIN_LEFT
            dialog.Document = pd
            dialog.Icon = New Icon(System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream("Velsaza.icon1.ico"))
            dialog.WindowState = FormWindowState.Maximized
            dialog.ShowDialog()
            fnAddWorking("납입 증명서 미리보기(" & MemberCode & "/" & txtName.Text & "/" & txtPayWhy.Text & ")")
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' Draws the whole certificate on a single page; with PageUnit set to millimetres, every
    ''' coordinate below is in millimetres, and the outer frame spans x 20 to 190 and y 25 to 265.
    ''' </summary>
    Public Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim fontSubject As Font = New Font("돋움체", 20, FontStyle.Bold, GraphicsUnit.Point)
        Dim fontHead As Font = New Font("돋움체", 12, FontStyle.Regular, GraphicsUnit.Point)
        Dim font As Font = New Font("바탕체", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim fontSmall As Font = New Font("바탕체", 8, FontStyle.Regular, GraphicsUnit.Point)
        Dim pen As Pen = New Pen(Color.Black, 0.4)
        Dim penThin As Pen = New Pen(Color.Black, 0.1)
        Dim penZero As Pen = New Pen(Color.Black, 0.1)
        pen.DashStyle = Drawing2D.DashStyle.Solid
        penThin.DashStyle = Drawing2D.DashStyle.Solid
        penZero.DashStyle = Drawing2D.DashStyle.Dot

        Dim DrawFormat As StringFormat = New StringFormat '문자열 서식
        Dim DrawFormatRight As StringFormat = New StringFormat '문자열 서식
        Dim DrawFormatLeft As StringFormat = New StringFormat '문자열 서식

        DrawFormat.Alignment = StringAlignment.Center '정열
        DrawFormat.LineAlignment = StringAlignment.Near
        DrawFormatRight.Alignment = StringAlignment.Far '정열
        DrawFormatRight.LineAlignment = StringAlignment.Near
        DrawFormatLeft.Alignment = StringAlignment.Near '정열
        DrawFormatLeft.LineAlignment = StringAlignment.Near

        ' 105 is the midpoint of the frame's left and right edges, (20 + 190) / 2, so the centred
        ' title sits in the middle of the form.
        Dim Xmargin As Single = 105
        ev.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim X_OFFSET As Single = 20.0
        Dim Y_OFFSET As Single = 20.0

        ' The stamp is drawn first, 14 mm square at (149, 226), so the text drawn later, including
        ' the academy head line at y 232, lies over it.
        If chkIsPrintDojang.Checked Then
            If VARS.PRINT_RECEIPT_DOJANG_IMAGE IsNot Nothing Then
                ev.Graphics.DrawImage(VARS.PRINT_RECEIPT_DOJANG_IMAGE, 149, 226, 14, 14)
            End If
        End If
        ' 테두리
        ev.Graphics.DrawRectangle(pen, 20, 25, 170, 240) '라인

        ' Horizontal rules from y 42 down to y 239 divide the frame into the applicant, academy,
        ' monthly payment and declaration bands; the rule at y 73 starts at x 42 so the left label
        ' cell spanning y 66 to 83 stays merged.
        ev.Graphics.DrawLine(penThin, 20, 42, 190, 42) '라인
        ev.Graphics.DrawLine(penThin, 20, 52, 190, 52) '라인
        ev.Graphics.DrawLine(penThin, 20, 59, 190, 59) '라인
        ev.Graphics.DrawLine(penThin, 20, 66, 190, 66) '라인
        ev.Graphics.DrawLine(penThin, 42, 73, 190, 73) '라인
        ev.Graphics.DrawLine(penThin, 20, 83, 190, 83) '라인

        ev.Graphics.DrawLine(penThin, 20, 92, 190, 92) '라인
        ev.Graphics.DrawLine(penThin, 20, 99, 190, 99) '라인
        ev.Graphics.DrawLine(penThin, 20, 106, 190, 106) '라인
        ev.Graphics.DrawLine(penThin, 20, 113, 190, 113) '라인
        ev.Graphics.DrawLine(penThin, 20, 123, 190, 123) '라인
        ev.Graphics.DrawLine(penThin, 20, 130, 190, 130) '라인

        ev.Graphics.DrawLine(penThin, 20, 137, 190, 137) '라인
        ev.Graphics.DrawLine(penThin, 20, 144, 190, 144) '라인
        ev.Graphics.DrawLine(penThin, 20, 151, 190, 151) '라인
        ev.Graphics.DrawLine(penThin, 20, 158, 190, 158) '라인
        ev.Graphics.DrawLine(penThin, 20, 165, 190, 165) '라인
        ev.Graphics.DrawLine(penThin, 20, 172, 190, 172) '라인
        ev.Graphics.DrawLine(penThin, 20, 179, 190, 179) '라인

        ev.Graphics.DrawLine(penThin, 20, 214, 190, 214) '라인
        ev.Graphics.DrawLine(penThin, 20, 239, 190, 239) '라인

        ' Vertical rules split each band into label and value cells; their x positions must stay
        ' in step with the x coordinates of the strings drawn below.
        ev.Graphics.DrawLine(penThin, 42, 52, 42, 83) '라인
        ev.Graphics.DrawLine(penThin, 79, 52, 79, 59) '라인
        ev.Graphics.DrawLine(penThin, 132, 52, 132, 59) '라인
        ev.Graphics.DrawLine(penThin, 62, 66, 62, 83) '라인
        ev.Graphics.DrawLine(penThin, 102, 66, 102, 73) '라인
        ev.Graphics.DrawLine(penThin, 132, 66, 132, 83) '라인
        ev.Graphics.DrawLine(penThin, 158, 73, 158, 83) '라인


        ev.Graphics.DrawLine(penThin, 42, 92, 42, 106) '라인
        ev.Graphics.DrawLine(penThin, 94, 92, 94, 99) '라인
        ev.Graphics.DrawLine(penThin, 131, 92, 131, 113) '라인
        ev.Graphics.DrawLine(penThin, 108, 99, 108, 106) '라인
        ev.Graphics.DrawLine(penThin, 52, 106, 52, 113) '라인
        ev.Graphics.DrawLine(penThin, 94, 106, 94, 113) '라인

        ' The payment table has four columns, split at x 42, 106 and 128: month labels, amounts
        ' for January to June, month labels, and amounts for July to December.
        ev.Graphics.DrawLine(penThin, 42, 123, 42, 179) '라인

        ev.Graphics.DrawLine(penThin, 106, 123, 106, 179) '라인
        ev.Graphics.DrawLine(penThin, 128, 123, 128, 179) '라인

        ' 큰 문구
        fnDrawString(ev.Graphics, "학원교육비(수강료)납입증명서", fontSubject, Brushes.Black, Xmargin, 30, DrawFormat)

        ' 대 주제
        fnDrawString(ev.Graphics, "1. 신청인", fontHead, Brushes.Black, 22, 45, DrawFormatLeft)
        fnDrawString(ev.Graphics, "2. 수강학원", fontHead, Brushes.Black, 22, 86, DrawFormatLeft)
        fnDrawString(ev.Graphics, "3. 수강료 납입금액", fontHead, Brushes.Black, 22, 116, DrawFormatLeft)

        ' 주제
        fnDrawString(ev.Graphics, "① 성  명", font, Brushes.Black, 31, 54, DrawFormat)
        fnDrawString(ev.Graphics, "② 주민등록번호(납세번호)", font, Brushes.Black, 106, 54, DrawFormat)
        fnDrawString(ev.Graphics, "③ 주  소", font, Brushes.Black, 31, 61, DrawFormat)
        fnDrawString(ev.Graphics, "대    상", font, Brushes.Black, 31, 70, DrawFormat)
        fnDrawString(ev.Graphics, "학 원 생", font, Brushes.Black, 31, 76, DrawFormat)
        fnDrawString(ev.Graphics, "④ 성  명", font, Brushes.Black, 52, 68, DrawFormat)
        fnDrawString(ev.Graphics, "⑤ 주민등록번호", font, Brushes.Black, 117, 68, DrawFormat)
        fnDrawString(ev.Graphics, "⑥ 주  소", font, Brushes.Black, 52, 76, DrawFormat)
        fnDrawString(ev.Graphics, "⑦ 소득자와의", font, Brushes.Black, 145, 74, DrawFormat)
        fnDrawString(ev.Graphics, "   관      계", font, Brushes.Black, 145, 79, DrawFormat)

        fnDrawString(ev.Graphics, "⑧ 학원명", font, Brushes.Black, 31, 94, DrawFormat)
        fnDrawString(ev.Graphics, "⑨ 사업자등록번호", font, Brushes.Black, 113, 94, DrawFormat)
        fnDrawString(ev.Graphics, "⑩ 소재지", font, Brushes.Black, 31, 101, DrawFormat)
        fnDrawString(ev.Graphics, "⑪ 전화번호", font, Brushes.Black, 120, 101, DrawFormat)
        fnDrawString(ev.Graphics, "⑫ 1일 수업시간", font, Brushes.Black, 36, 108, DrawFormat)
        fnDrawString(ev.Graphics, "⑬ 1주간 수업일수", font, Brushes.Black, 113, 108, DrawFormat)

        fnDrawString(ev.Graphics, "⑭ 월별", font, Brushes.Black, 31, 125, DrawFormat)
        fnDrawString(ev.Graphics, "⑮ 납 입 금 액", font, Brushes.Black, 74, 125, DrawFormat)
        fnDrawString(ev.Graphics, "⑭ 월별", font, Brushes.Black, 117, 125, DrawFormat)
        fnDrawString(ev.Graphics, "⑮ 납 입 금 액", font, Brushes.Black, 160, 125, DrawFormat)

        fnDrawString(ev.Graphics, "1월", font, Brushes.Black, 31, 132, DrawFormat)
        fnDrawString(ev.Graphics, "7월", font, Brushes.Black, 117, 132, DrawFormat)
        fnDrawString(ev.Graphics, "2월", font, Brushes.Black, 31, 139, DrawFormat)
        fnDrawString(ev.Graphics, "8월", font, Brushes.Black, 117, 139, DrawFormat)
        fnDrawString(ev.Graphics, "3월", font, Brushes.Black, 31, 146, DrawFormat)
        fnDrawString(ev.Graphics, "9월", font, Brushes.Black, 117, 146, DrawFormat)
        fnDrawString(ev.Graphics, "4월", font, Brushes.Black, 31, 153, DrawFormat)
        fnDrawString(ev.Graphics, "10월", font, Brushes.Black, 117, 153, DrawFormat)
        fnDrawString(ev.Graphics, "5월", font, Brushes.Black, 31, 160, DrawFormat)
        fnDrawString(ev.Graphics, "11월", font, Brushes.Black, 117, 160, DrawFormat)
        fnDrawString(ev.Graphics, "6월", font, Brushes.Black, 31, 167, DrawFormat)
        fnDrawString(ev.Graphics, "12월", font, Brushes.Black, 117, 167, DrawFormat)

        fnDrawString(ev.Graphics, "연간합계액", font, Brushes.Black, 31, 174, DrawFormat)
        fnDrawString(ev.Graphics, "용    도", font, Brushes.Black, 117, 174, DrawFormat)

        fnDrawString(ev.Graphics, "  소득세법 제52조 및 소득세법시행령 제113조제1항의 규정에 의하여 교육비공제를 받고자", font, Brushes.Black, 23, 183, DrawFormatLeft)
        fnDrawString(ev.Graphics, "하니 위와 같이 학원교육비(수강료)를 납입하였음을 증명하여 주시기 바랍니다.", font, Brushes.Black, 23, 190, DrawFormatLeft)
        ' Both dates are the current system date at print time, not a date taken from the form.
        fnDrawString(ev.Graphics, Today.Year & " 년     " & Today.Month & " 월     " & Today.Day & " 일", font, Brushes.Black, 110, 198, DrawFormatLeft)
        fnDrawString(ev.Graphics, "신청인       " & txtPayName.Text & "          (서명 또는 인)", font, Brushes.Black, 80, 206, DrawFormatLeft)

        fnDrawString(ev.Graphics, "  위와 같이 학원교육비(수강료)를 납입하였음을 확인합니다.", font, Brushes.Black, 23, 218, DrawFormatLeft)
        fnDrawString(ev.Graphics, Today.Year & " 년     " & Today.Month & " 월     " & Today.Day & " 일", font, Brushes.Black, 110, 225, DrawFormatLeft)

        fnDrawString(ev.Graphics, "소득세법 제52조에 의한 특별공제를 받을 수 있는 학원의 수강료는 초등학교 취학 전 아동이", font, Brushes.Black, 23, 243, DrawFormatLeft)
        fnDrawString(ev.Graphics, "학원의설립ㆍ운영및과외교습에관한법률에 의한 학원에서 1일 3시간 이상, 1주 5일 이상 교육", font, Brushes.Black, 23, 250, DrawFormatLeft)
        fnDrawString(ev.Graphics, "을 실시하는 교육과정의 교습을 받고 지출한 수강료만 해당됩니다.", font, Brushes.Black, 23, 257, DrawFormatLeft)

        ' Applicant cells show the payer's name and ID and the student's two address lines joined
        ' without a separator; the student cells below show the student's own name, ID and address
        ' lines.
        fnDrawString(ev.Graphics, txtPayName.Text, font, Brushes.Black, 43, 54, DrawFormatLeft)
        fnDrawString(ev.Graphics, txtPayJumin.Text, font, Brushes.Black, 161, 54, DrawFormat)
        fnDrawString(ev.Graphics, txtAddress1.Text & txtAddress2.Text, font, Brushes.Black, 43, 61, DrawFormatLeft)

        fnDrawString(ev.Graphics, txtName.Text, font, Brushes.Black, 64, 68, DrawFormatLeft)
        fnDrawString(ev.Graphics, txtJumin.Text, font, Brushes.Black, 161, 68, DrawFormat)
        fnDrawString(ev.Graphics, txtAddress1.Text, font, Brushes.Black, 64, 74, DrawFormatLeft)
        fnDrawString(ev.Graphics, txtAddress2.Text, font, Brushes.Black, 64, 78, DrawFormatLeft)

        fnDrawString(ev.Graphics, txtRealation.Text, font, Brushes.Black, 174, 76, DrawFormat)

        ' The academy name here comes from VARS.ACADEMY_NAME, while the head's signature line uses
        ' txtPdName loaded from the company info.
        fnDrawString(ev.Graphics, VARS.ACADEMY_NAME, font, Brushes.Black, 44, 94, DrawFormatLeft)

        fnDrawString(ev.Graphics, strAcademyNymber, font, Brushes.Black, 160, 94, DrawFormat)
        ' The academy address size depends on its length: under 15 characters it uses the 10-point
        ' font, 15 to 24 characters the 8-point font, and 25 or more a 7-point font wrapped inside
        ' a 60 by 5 mm box at (44, 100); a 20-character address, for example, prints in 8 points.
        If strAcademyAddress.Length < 15 Then
            fnDrawString(ev.Graphics, strAcademyAddress, font, Brushes.Black, 44, 101, DrawFormatLeft)
        ElseIf strAcademyAddress.Length < 25 Then
            fnDrawString(ev.Graphics, strAcademyAddress, fontSmall, Brushes.Black, 44, 101, DrawFormatLeft)
        Else
            Dim rectArea As New RectangleF(44, 100, 60, 5)
            Dim TmpFontSmall As Font = New Font("바탕체", 7, FontStyle.Regular, GraphicsUnit.Point)
            fnDrawString(ev.Graphics, strAcademyAddress, TmpFontSmall, Brushes.Black, rectArea, DrawFormatLeft)
        End If
        fnDrawString(ev.Graphics, strAcademyTel, font, Brushes.Black, 135, 101, DrawFormatLeft)
        ' Hours and days are printed from the boxes as typed, with unit words appended.
        fnDrawString(ev.Graphics, txtHourPerDay.Text & "시간", font, Brushes.Black, 73, 108, DrawFormat)
        fnDrawString(ev.Graphics, txtDayPerWeek.Text & "일", font, Brushes.Black, 160, 108, DrawFormat)

        fnDrawString(ev.Graphics, "학원장       " & txtPdName.Text & "          (서명 또는 인)", font, Brushes.Black, 80, 232, DrawFormatLeft)

        ' Monthly amounts are right-aligned so their right edges line up at x 84 in the first
        ' amount column and at x 170 in the second.
        fnDrawString(ev.Graphics, txtPay1.Text, font, Brushes.Black, 84, 132, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay2.Text, font, Brushes.Black, 84, 139, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay3.Text, font, Brushes.Black, 84, 146, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay4.Text, font, Brushes.Black, 84, 153, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay5.Text, font, Brushes.Black, 84, 160, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay6.Text, font, Brushes.Black, 84, 167, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay7.Text, font, Brushes.Black, 170, 132, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay8.Text, font, Brushes.Black, 170, 139, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay9.Text, font, Brushes.Black, 170, 146, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay10.Text, font, Brushes.Black, 170, 153, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay11.Text, font, Brushes.Black, 170, 160, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPay12.Text, font, Brushes.Black, 170, 167, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPayAll.Text, font, Brushes.Black, 84, 174, DrawFormatRight)
        fnDrawString(ev.Graphics, txtPayWhy.Text, font, Brushes.Black, 160, 174, DrawFormat)

        ' 종료
        ev.HasMorePages = False

        fontSubject.Dispose()
        fontHead.Dispose()
        font.Dispose()
        pen.Dispose()
        penThin.Dispose()
        penZero.Dispose()
    End Sub
#End Region

End Class
