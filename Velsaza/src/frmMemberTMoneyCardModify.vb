' Lets staff assign, replace or return the access card of a member or a user, and manage a
' member's card deposit. Load opens the serial card reader on the port named in the registry, then
' reads the current card, and for members the deposit, from the Member table when MemberCode is
' set or the Users table when only UserID is set. The OnComm handler joins serial chunks into one
' card number and puts it in txtEducard, and OK writes that number back and releases the port.
' Every method shares one connection and one command, opening and closing the connection itself,
' so no two of them may run at once. A deposit refund zeroes the deposit, records an expense row
' in Income, then reads the deposit again.
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports NControlLibrary.NPASS
Public Class frmMemberTMoneyCardModify
    ''' <summary>
    ''' One connection is reused by every handler; each opens it and closes it again in its Finally
    ''' block.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' One command is shared by all queries, so each query replaces its text and clears its
    ''' parameters before use.
    ''' </summary>
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' The caller sets either MemberCode or UserID before the form loads; MemberCode is checked
    ''' first wherever both could apply.
    ''' </summary>
    Public MemberJumin As String = ""
    Public MemberCode As String = ""
    Public UserID As String = ""
    ''' <summary>
    ''' EduCard and RealCard start as the stored card, take the typed or scanned number on OK, and
    ''' become empty after a return, so the caller can read the outcome after the dialog closes.
    ''' </summary>
    Public EduCard As String = ""
    Public RealCard As String = ""
    ''' <summary>
    ''' Holds the card found at load; empty means none is registered, which disables the return
    ''' button and skips the replace confirmation in OK.
    ''' </summary>
    Dim OldCard As String = ""
    ''' <summary>
    ''' _buffer holds the latest serial chunk; _educard collects chunks until a terminator arrives.
    ''' </summary>
    Dim _buffer As String = "", _educard As String = ""
    ''' <summary>
    ''' Member deposit as last read from EduregDeposit; it stays 0 for users.
    ''' </summary>
    Dim CardDeposit As Integer = 0
    Private Sub frmMemberCardModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " + Me.Text)

        Dim hRoot As RegistryKey = Nothing
        Dim hSub1 As RegistryKey = Nothing, hSub2 As RegistryKey = Nothing
        Dim hSub3 As RegistryKey = Nothing

        Try
            ' CreateSubKey opens each key or creates it when missing, so GetValue falls back to
            ' port 1 if no CardPort1 value is stored; a failure here or in opening the port lands
            ' in the Catch below.
            hRoot = Registry.LocalMachine
            hSub1 = hRoot.CreateSubKey("SOFTWARE")
            hSub2 = hSub1.CreateSubKey("cytalia")
            hSub3 = hSub2.CreateSubKey("에듀그램AM")
            With AxMSComm
                ' The port is only opened when closed, so setting PortOpen to its negation here
                ' always opens it.
                If .PortOpen = False Then
                    .CommPort = CShort(CInt(hSub3.GetValue("CardPort1", 1)))
                    .PortOpen = Not .PortOpen
                End If
            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text + ":PortOpenErr1(Port:" + CStr(AxMSComm.CommPort) + ")", ex.Message, ex.StackTrace)
            MsgBox("다른 장치에서 시리얼 포트를 사용중입니다." + ControlChars.CrLf + "출입매니져등의 프로그램을 먼저 종료하여 주세요.", MsgBoxStyle.Exclamation)
        Finally
            ' Subkeys are closed innermost first; hRoot is the predefined LocalMachine key and is
            ' not closed.
            If hSub3 IsNot Nothing Then hSub3.Close()
            If hSub2 IsNot Nothing Then hSub2.Close()
            If hSub1 IsNot Nothing Then hSub1.Close()
        End Try

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            ' With neither identifier set no query runs, OldCard stays empty and the form shows
            ' the no-card state.
            If MemberCode.Length > 0 Or UserID.Length > 0 Then
                If MemberCode.Length > 0 Then
                    lblCode.Text = "학생번호:"
                    cmdSQL.CommandText = "SELECT name, jumin, ISNULL(Educard, '') Educard, ISNULL(Realcard, '') Realcard, ISNULL(EduregDeposit, 0) EduregDeposit FROM Member WHERE code=@code "
                ElseIf UserID.Length > 0 Then
                    lblCode.Text = "사용자ID:"
                    ' The Users query has no jumin or deposit columns, so the deposit controls are
                    ' disabled and the reads of those columns below are guarded by MemberCode.
                    cmdSQL.CommandText = "SELECT name, ISNULL(Educard, '') Educard, ISNULL(Realcard, '') Realcard FROM Users WHERE id=@id "
                    txtCardDeposit.Enabled = False
                    btnDepositPayment.Enabled = False
                    btnDepositReturn.Enabled = False
                End If
                ' Both parameters are always added; each query references only the one it names.
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@id", SqlDbType.VarChar).Value = UserID
                End With
                ' ISNULL in both queries turns NULL columns into an empty string or 0, so the CStr
                ' and CInt conversions below receive values.
                dr = cmdSQL.ExecuteReader()
                If dr.HasRows = True Then
                    ' If several rows match, the fields end up holding the last row.
                    While dr.Read()
                        If MemberCode.Length > 0 Then
                            txtCode.Text = MemberCode
                        ElseIf UserID.Length > 0 Then
                            txtCode.Text = UserID
                        End If
                        txtName.Text = CStr(dr.Item("name"))
                        txtOldCard.Text = CStr(dr.Item("Educard"))
                        ' Tag keeps the Realcard value next to the displayed Educard.
                        txtOldCard.Tag = dr.Item("Realcard")
                        If MemberCode.Length > 0 Then
                            MemberJumin = CStr(dr.Item("jumin"))
                            CardDeposit = CInt(dr.Item("EduregDeposit"))
                            txtCardDeposit.Text = FormatComma(CStr(CardDeposit)) + "원"
                            If CardDeposit = 0 Then btnDepositReturn.Enabled = False
                        End If
                        OldCard = CStr(dr.Item("Educard"))
                        EduCard = CStr(dr.Item("Educard"))
                        RealCard = CStr(dr.Item("Realcard"))
                    End While
                End If
                dr.Close()
            End If

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

        ' Runs even when the query failed; OldCard is then still empty and the form shows no
        ' registered card.
        If OldCard.Length = 0 Then
            txtOldCard.Text = "등록된 출입 카드가 없습니다."
            btnReturn.Enabled = False
        End If
        txtEducard.Focus()
    End Sub
    ''' <summary>
    ''' Reads the member's deposit again after a refund or a payment, refreshes the text box and
    ''' enables the refund button only for a nonzero amount.
    ''' </summary>
    Private Sub UpdateInfo_Deposit()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandText = "SELECT ISNULL(EduregDeposit, 0) FROM Member WHERE Code=@Code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With
            ' With no matching row ExecuteScalar returns Nothing, and CInt(Nothing) gives 0.
            CardDeposit = CInt(cmdSQL.ExecuteScalar())
            txtCardDeposit.Text = FormatComma(CStr(CardDeposit)) + "원"
            If CardDeposit = 0 Then
                btnDepositReturn.Enabled = False
            Else
                btnDepositReturn.Enabled = True
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub AxMSComm_OnComm(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxMSComm.OnComm
        Try
            '수신 문자열 임계값을 1로 지정해 놓으면 계속 이벤트 발생하므로 무한적으로 수신 문자열이 증가됨.
            '임계값을 0으로 지정해 놓고 수신 문자열 제거
            AxMSComm.RThreshold = 0
            ' Only receive events are processed; any other event just flushes the input buffer.
            Select Case AxMSComm.CommEvent
                Case MSCommLib.CommEventConstants.comEvReceive
                    _buffer = CStr(AxMSComm.Input)
                    ' A chunk containing ETX (Chr 3) or CR (Chr 13) ends a card read; otherwise
                    ' the chunk is appended below and the next event continues the read.
                    If InStr(_buffer, CStr(Chr(3)), CompareMethod.Binary) Or InStr(_buffer, CStr(Chr(13)), CompareMethod.Binary) Then
                        _educard = _educard + _buffer
                        ' STX, ETX, LF and CR are trimmed from both ends only, while '#' and '?'
                        ' are removed anywhere.
                        _educard = _educard.Trim(ChrW(2), ChrW(3), ChrW(10), ChrW(13))
                        _educard = _educard.Replace("#", "").Replace("?", "")
                        If _educard.Length >= 17 Then    '17Byte가 정상인데 교통카드를 사용하는 약국에서 17Byte가 넘음(기본 16Byte)
                            ' Keeps indices 7 through 16: a cleaned 17-character read yields its
                            ' last 10 characters, and a longer read keeps the same slice and drops
                            ' the tail. A slice of ten zeros is cleared and treated as a failed
                            ' read.
                            _educard = _educard.Substring(7, 10)
                            If InStr(_educard, "0000000000", CompareMethod.Binary) Then _educard = ""
                        End If
                        ' Reads of 11 to 16 characters are cut to their first 10; 10 or fewer pass
                        ' unchanged.
                        If _educard.Length > 10 Then _educard = _educard.Substring(0, 10)
                        If _educard.Length > 0 Then
                            ' An empty result means no one else holds the card; otherwise the
                            ' returned text is placed in front of the warning.
                            If COMMONFUNCTION.IsUsingCard(_educard).Length = 0 Then
                                txtEducard.Text = _educard
                                EduCard = _educard
                                RealCard = _educard
                            Else
                                MsgBox(COMMONFUNCTION.IsUsingCard(_educard) + "학생이 사용중인 출입 카드입니다.", MsgBoxStyle.Exclamation)
                            End If
                        Else
                            MsgBox("출입 카드를 다시 대어주세요.", MsgBoxStyle.Exclamation)
                        End If
                        ' The accumulator is reset after every completed read, accepted or not, so
                        ' the next read starts clean.
                        _educard = ""
                    Else
                        _educard = _educard + _buffer
                    End If
                    ' Anything left in the driver's input buffer is discarded.
                    AxMSComm.InBufferCount = 0    'Input buffer클리어
                Case Else
                    AxMSComm.InBufferCount = 0    'Input buffer클리어
            End Select
            ' Restoring the threshold to 1 lets the next received byte raise OnComm again.
            AxMSComm.RThreshold = 1
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    ''' <summary>
    ''' OK is enabled only while the card box has text.
    ''' </summary>
    Private Sub txtEducard_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEducard.TextChanged
        If txtEducard.Text.Length > 0 Then
            btnOk.Enabled = True
        Else
            btnOk.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Backspace or Delete clears the whole field rather than one character; any other non-digit
    ''' key is swallowed, so only digits can be typed.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEducard.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ChrW(127) Then
            txtEducard.Text = ""
        ElseIf Char.IsNumber(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If txtEducard.Text.Trim.Length = 0 Then
            MsgBox("입력한 카드 번호가 없습니다. 카드 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only when DO_NOT_AUTH_CARD is set and a card is already registered is the user asked to
        ' confirm replacing it.
        If VARS.DO_NOT_AUTH_CARD Then
            If OldCard.Length > 0 Then
                If MsgBox("현재 등록된 출입체크 카드가 있습니다.[예]를 선택하면 자동으로 반납처리가 됩니다. 계속 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
        End If
        ' The typed or scanned number becomes both EduCard and RealCard.
        EduCard = txtEducard.Text.Trim
        RealCard = EduCard
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            If MemberCode.Length > 0 Or UserID.Length > 0 Then
                If MemberCode.Length > 0 Then
                    ' The member update also stamps the registration date and increments
                    ' Eduregnum; the user update sets only the two card columns.
                    cmdSQL.CommandText = "UPDATE Member SET Educard = @educard, Realcard = @realcard, Eduregdate = GETDATE(), Eduregnum = Eduregnum + 1 WHERE code=@code "
                ElseIf UserID.Length > 0 Then
                    cmdSQL.CommandText = "UPDATE Users SET Educard = @educard, Realcard = @realcard WHERE id = @id "
                End If
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@id", SqlDbType.VarChar).Value = UserID
                    .Add("@educard", SqlDbType.VarChar).Value = EduCard
                    .Add("@realcard", SqlDbType.VarChar).Value = RealCard
                End With
                cmdSQL.ExecuteNonQuery()
            End If
            ' The port is closed and the control disposed before DialogResult is set, so the
            ' reader is released once the dialog closes.
            Try     '시리얼 포트 닫음
                If AxMSComm.PortOpen = True Then
                    AxMSComm.PortOpen = Not AxMSComm.PortOpen
                    AxMSComm.Dispose()
                End If
            Catch ex As Exception
                COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            End Try
            ' Setting DialogResult closes the modal dialog; this is reached only if the update did
            ' not throw.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Releases the serial port when the form is dismissed with this button.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try     '시리얼 포트 닫음
            If AxMSComm.PortOpen = True Then
                AxMSComm.PortOpen = Not AxMSComm.PortOpen
                AxMSComm.Dispose()
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        If MsgBox("카드 반납 처리하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        Dim DepositRetureFlag As Boolean = False
        ' The refund question is asked before any database change, but the refund itself runs only
        ' after the card is cleared.
        If CardDeposit > 0 Then
            If MsgBox("보증금이 " + FormatComma(CStr(CardDeposit)) + "원 있습니다. 보증금을 환급 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                DepositRetureFlag = True
            End If
        End If

        EduCard = txtEducard.Text.Replace("-", "").Replace(" ", "")
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            If MemberCode.Length > 0 Then
                ' Both card columns are set to an empty string, which the load query and the
                ' OldCard check treat as no card.
                cmdSQL.CommandText = "UPDATE Member SET Educard='', Realcard='' WHERE Code=@Code "
            ElseIf UserID.Length > 0 Then
                cmdSQL.CommandText = "UPDATE Users SET Educard='', Realcard='' WHERE Id=@Id "
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Id", SqlDbType.VarChar).Value = UserID
            End With
            cmdSQL.ExecuteNonQuery()
            EduCard = ""
            RealCard = ""
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            ' On failure the refund and the screen reset are skipped; Finally still closes the
            ' connection and restores the cursor.
            Exit Sub
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' DepositReture opens the shared connection itself, so it must run after the Finally above
        ' has closed it.
        If DepositRetureFlag = True Then DepositReture()
        COMMONFUNCTION.ShowMsg("출입 카드가 반납 처리되었습니다.", 2)
        ' The form returns to its no-card state; a new card can still be read or typed and saved
        ' with OK.
        OldCard = ""
        txtOldCard.Text = "등록된 출입 카드가 없습니다."
        btnReturn.Enabled = False
        txtEducard.Text = ""
    End Sub
    Private Sub btnDepositReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepositReturn.Click
        If MsgBox("보증금(" + FormatComma(CStr(CardDeposit)) + "원)을 환급 하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        DepositReture()
    End Sub
    ''' <summary>
    ''' CardDeposit must still hold the amount being refunded when this runs, since that value is
    ''' written as the expense before UpdateInfo_Deposit reads the deposit again.
    ''' </summary>
    Private Sub DepositReture()
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            If MemberCode.Length > 0 Then
                ' The deposit is zeroed first, then the Income row is inserted as a separate
                ' statement.
                cmdSQL.CommandText = "UPDATE Member SET EduregDeposit = 0 WHERE code=@code "
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
            End With
            cmdSQL.ExecuteNonQuery()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "INSERT INTO Income(Incomediv, Incometitle, Incomeprice, expenseprice, memo, regdate) VALUES(@Incomediv, @Incometitle, @Incomeprice, @expenseprice, @memo, @regdate) "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Incomediv", SqlDbType.VarChar).Value = "지출"
                ' Income is 0 and the expense is the deposit: a 10,000 deposit gives a row with
                ' Incomeprice 0 and expenseprice 10000.
                .Add("@Incomeprice", SqlDbType.Int).Value = 0
                .Add("@expenseprice", SqlDbType.Int).Value = CardDeposit
                .Add("@Incometitle", SqlDbType.VarChar).Value = "보증금 환급"
                ' The memo is built from the name and code shown on the form.
                .Add("@memo", SqlDbType.VarChar).Value = txtName.Text + "(" + txtCode.Text + ")학생의 보증금 환급"
                .Add("@regdate", SqlDbType.DateTime).Value = Now
            End With
            cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
        ' Reading the deposit again sets CardDeposit back to the stored amount and disables the
        ' refund button when it is 0.
        UpdateInfo_Deposit()
    End Sub
    ''' <summary>
    ''' Warns when a deposit already exists, then opens the payment form for this member and
    ''' refreshes the deposit only if that form returns OK; the button is disabled for users at
    ''' load.
    ''' </summary>
    Private Sub btnDepositPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepositPayment.Click
        If CardDeposit > 0 Then
            If MsgBox("현재 보증금(" + FormatComma(CStr(CardDeposit)) + "원)이 있습니다." + ControlChars.CrLf + "그래도 계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        Try
            Dim frm As New frmMemberCardDepositPay
            frm.MemberCode = MemberCode
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then UpdateInfo_Deposit()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub
End Class
