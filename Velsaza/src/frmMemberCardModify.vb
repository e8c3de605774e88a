' Edits the access card assigned to one member (looked up by MemberCode) or one user (by UserID),
' and for members also manages a card deposit. The caller sets MemberCode or UserID before showing
' the form. Load reads the current card and deposit, the TextChanged handler checks each typed
' number and sets CardValid, and btnOk stores the new card and closes the form with DialogResult
' OK. Returning a card blanks both card columns, and a refund zeroes the deposit and logs an
' expense row before UpdateInfo_Deposit rereads the balance. Wherever both keys are set,
' MemberCode takes priority over UserID.
Imports System.Data.SqlClient

Public Class frmMemberCardModify
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every handler shares this one connection, opening it and closing it in its own Finally.
    ''' Calls between handlers must therefore happen after that close, which is why the refund and
    ''' the reread run outside the Try blocks.
    ''' </summary>
    Private strConn As New SqlConnection(DBCONN.ConnectionString)
    ''' <summary>
    ''' Every handler shares this one command as well, so each query clears Parameters first;
    ''' otherwise parameters from the previous query would still be attached.
    ''' </summary>
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader

    ''' <summary>
    ''' The caller fills MemberCode or UserID before showing the form. Load, btnOk and btnReturn
    ''' update EduCard and RealCard to match what was read or written.
    ''' </summary>
    Public MemberJumin As String = ""
    Public MemberCode As String = ""
    Public UserID As String = ""
    Public EduCard As String = ""
    Public RealCard As String = ""
    ''' <summary>
    ''' This is the card found at load, and an empty value means no card is registered. An empty
    ''' value disables the return and hidden buttons and skips the replace confirmation in btnOk.
    ''' </summary>
    Private OldCard As String = ""
    ''' <summary>
    ''' Only txtEducard_TextChanged sets this flag, and btnOk refuses to save while it is False.
    ''' </summary>
    Private CardValid As Boolean = False
    ''' <summary>
    ''' This is the member's deposit amount, and a value of 0 disables the refund button.
    ''' </summary>
    Private CardDeposit As Integer = 0

    Private Sub frmMemberCardModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' If neither key is set, no query runs and OldCard stays empty, so the form shows that
            ' no card is registered.
            If MemberCode.Length > 0 Or UserID.Length > 0 Then
                If MemberCode.Length > 0 Then
                    lblCode.Text = "학생번호:"
                    cmdSQL.CommandText = "SELECT name, jumin, ISNULL(Educard, '') Educard, ISNULL(Realcard, '') Realcard, ISNULL(EduregDeposit, 0) EduregDeposit " & _
                        "FROM Member WHERE code=@code "
                Else
                    If UserID.Length > 0 Then
                        lblCode.Text = "사용자ID:"
                        cmdSQL.CommandText = "SELECT name, ISNULL(Educard, '') Educard, ISNULL(Realcard, '') Realcard " & _
                            "FROM Users WHERE id=@id "
                        txtCardDeposit.Enabled = False
                        btnDepositPayment.Enabled = False
                        btnDepositReturn.Enabled = False
                    End If
                End If

                ' Both key parameters are always added, but only the one named in the chosen query
                ' is referenced.
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@id", SqlDbType.VarChar).Value = UserID
                End With

                dr = cmdSQL.ExecuteReader()
                If dr.HasRows Then
                    ' Each row overwrites the fields, so if several rows matched, the last one
                    ' read wins.
                    While dr.Read
                        If MemberCode.Length > 0 Then
                            txtCode.Text = MemberCode
                        Else
                            If UserID.Length > 0 Then
                                txtCode.Text = UserID
                            End If
                        End If
                        txtName.Text = dr("name")
                        txtOldCard.Text = dr("Educard")
                        txtOldCard.Tag = dr("Realcard")

                        ' The Users query has no jumin or EduregDeposit columns, so these reads
                        ' are limited to members.
                        If MemberCode.Length > 0 Then
                            MemberJumin = dr("jumin")
                            CardDeposit = dr("EduregDeposit")
                            txtCardDeposit.Text = NControlLibrary.NPASS.FormatComma(CardDeposit) & "원"
                            If CardDeposit = 0 Then
                                btnDepositReturn.Enabled = False
                            End If
                        End If

                        OldCard = dr("Educard")
                        EduCard = dr("Educard")
                        RealCard = dr("Realcard")
                    End While
                End If
                dr.Close()
            End If
        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' This check runs after the Try, so a failed lookup also leaves the form in the no-card
        ' state.
        If OldCard.Length = 0 Then
            txtOldCard.Text = "등록된 출입 카드가 없습니다."
            btnHidden.Enabled = False
            btnReturn.Enabled = False
        End If

        If VARS.DO_NOT_AUTH_CARD Then
            lblMent.Text = "카드번호는 0000 0000형식의 8자리 숫자입니다."
        Else
            lblMent.Text = "출입 체크시에 이용할 카드번호(인증번호)를 입력하여 주세요."
        End If
        txtEducard.Focus()
    End Sub

    ''' <summary>
    ''' Rereads the deposit from the database after a payment or refund, so the displayed amount and
    ''' the refund button match the stored value rather than the cached CardDeposit.
    ''' </summary>
    Private Sub UpdateInfo_Deposit()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            'SQL 실행
            cmdSQL.CommandText = "SELECT ISNULL(EduregDeposit, 0) FROM Member WHERE Code=@Code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With
            CardDeposit = cmdSQL.ExecuteScalar
            txtCardDeposit.Text = NControlLibrary.NPASS.FormatComma(CardDeposit) & "원"

            If CardDeposit = 0 Then
                btnDepositReturn.Enabled = False
            Else
                btnDepositReturn.Enabled = True
            End If

        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' In DO_NOT_AUTH_CARD mode the expected form is four digits, a space, then four digits. Typing
    ''' "1234" reaches length 4, so a space is appended and the caret moves to the end. That change
    ''' fires this handler again with length 5, which takes Case Else and shows the format message
    ''' until the text reaches length 9 and is checked.
    ''' </summary>
    Private Sub txtEducard_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEducard.TextChanged
        '문자열 길이에 따라서....
        '카드번호는  0000 0000으로 4자리와 5자리 사이에 공간을 둡니다.
        Dim nResult As Integer = 0
        If VARS.DO_NOT_AUTH_CARD Then
            Select Case txtEducard.Text.Length
                Case 4
                    txtEducard.Text = txtEducard.Text & " "
                    txtEducard.Select(txtEducard.Text.Length, 0)
                Case 9
                    ' IsValidCard codes as handled here: 0 means usable, -1 not authenticated, -2
                    ' already in use (the text from IsUsingCard goes in front of the message), and
                    ' -3 unusable for another reason.
                    nResult = COMMONFUNCTION.IsValidCard(txtEducard.Text)
                    Select Case nResult
                        Case 0
                            lblMent.Text = "사용할 수 있는 출입 카드입니다."
                            lblMent.ForeColor = Color.Green
                            CardValid = True
                        Case -1
                            lblMent.Text = "인증되지 않은 출입 카드입니다."
                            lblMent.ForeColor = Color.Red
                            CardValid = False
                        Case -2
                            lblMent.Text = COMMONFUNCTION.IsUsingCard(txtEducard.Text) & "학생이 사용중인 출입 카드입니다."
                            lblMent.ForeColor = Color.Red
                            CardValid = False
                        Case -3
                            lblMent.Text = "알 수 없는 이유로 사용할 수 없는 카드입니다."
                            lblMent.ForeColor = Color.Red
                            CardValid = False
                    End Select
                Case Else
                    lblMent.Text = "카드번호는 0000 0000형식의 8자리 숫자입니다."
                    lblMent.ForeColor = Color.Red
                    CardValid = False
            End Select
        Else
            ' In the other mode, any entry of four or more characters is accepted unless it is
            ' already in use (-2). This branch also turns btnOk on or off, which the 8-digit
            ' branch never does.
            If txtEducard.Text.Length > 3 Then
                nResult = COMMONFUNCTION.IsValidCard(txtEducard.Text)
                ' A result other than the listed codes leaves CardValid, btnOk and the message as
                ' they were.
                Select Case nResult
                    Case 0, -1, -3
                        lblMent.Text = "사용할 수 있는 출입체크 카드번호입니다."
                        lblMent.ForeColor = Color.Green
                        CardValid = True
                        btnOk.Enabled = True
                    Case -2
                        lblMent.Text = COMMONFUNCTION.IsUsingCard(txtEducard.Text) & "학생이 사용중인 출입 카드입니다."
                        lblMent.ForeColor = Color.Red
                        CardValid = False
                        btnOk.Enabled = False
                End Select
            Else
                lblMent.Text = "출입 체크시에 이용할 카드번호(인증번호)를 입력하여 주세요."
                lblMent.ForeColor = Color.Red
                CardValid = False
                btnOk.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Backspace (8) or delete (127) clears the whole box rather than one character, so the space
    ''' insertion starts again from empty. Any other key that is not a digit is discarded.
    ''' </summary>
    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEducard.KeyPress
        '숫자,역백스페이스키의 입력만 가능하다.
        If e.KeyChar = Chr(8) Or e.KeyChar = Chr(127) Then
            txtEducard.Text = ""
        ElseIf Not Char.IsNumber(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' This refuses an entry that is empty or was not marked valid.
        If txtEducard.Text.Trim.Length = 0 Then
            MsgBox("입력한 카드 번호가 없습니다. 카드 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Return
        End If
        If CardValid = False Then
            MsgBox(lblMent.Text, MsgBoxStyle.Exclamation)
            Return
        End If

        ' The replace confirmation appears only in DO_NOT_AUTH_CARD mode and only when a card is
        ' already registered.
        If VARS.DO_NOT_AUTH_CARD Then     '인증된 카드만 사용가능.
            If OldCard.Length > 0 Then
                If MsgBox("현재 등록된 출입체크 카드가 있습니다." & _
                         "[예]를 선택하면 자동으로 반납처리가 됩니다. 계속 하시겠습니까?", _
                         MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Return
                End If
            End If
        End If

        ' Hyphens and spaces are stripped, so "1234 5678" is stored as "12345678".
        EduCard = txtEducard.Text.Replace("-", "").Replace(" ", "")
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' In DO_NOT_AUTH_CARD mode the real number comes from the Educard table; otherwise the
            ' typed number serves as both the card number and the real number.
            If VARS.DO_NOT_AUTH_CARD Then
                '실번호 구하기
                cmdSQL.CommandText = "SELECT CardNum, RealNum " & _
                                        "FROM Velsaza..Educard " & _
                                        "WHERE CardNum=@CardNum AND IsHidden=0 "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@CardNum", SqlDbType.VarChar).Value = EduCard
                End With
                ' RealNum is looked up only among rows with IsHidden=0. If no row matches,
                ' RealCard is left empty.
                RealCard = ""
                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        RealCard = dr("RealNum")
                    End While
                End If
                dr.Close()
            Else
                RealCard = EduCard
            End If


            '생성된 에듀그램 카드번호를 저장/갱신해준다.
            If MemberCode.Length > 0 Or UserID.Length > 0 Then
                If MemberCode.Length > 0 Then
                    cmdSQL.CommandText = "UPDATE Member SET EduCard = @EduCard, " & _
                            "RealCard = @RealCard, EduRegDate = GETDATE(), " & _
                          "EduRegNum = EduRegNum + @EduRegNum WHERE code=@code "
                Else
                    If UserID.Length > 0 Then
                        cmdSQL.CommandText = "UPDATE Users SET Educard=@EduCard, Realcard=@RealCard " & _
                            "WHERE Id=@Id "
                    End If
                End If

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@Id", SqlDbType.VarChar).Value = UserID
                    .Add("@EduCard", SqlDbType.VarChar).Value = EduCard
                    .Add("@RealCard", SqlDbType.VarChar).Value = RealCard
                    ' EduRegNum counts registrations on the member row. Empty entries were already
                    ' refused at the top, so each successful save adds 1.
                    If txtEducard.Text.Trim.Length = 0 Then
                        .Add("@EduRegNum", SqlDbType.Int).Value = 0
                    Else
                        .Add("@EduRegNum", SqlDbType.Int).Value = 1
                    End If
                End With
                cmdSQL.ExecuteNonQuery()
            End If

            ' Setting DialogResult closes the modal form. If an exception occurs, this line is
            ' skipped and the form stays open.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnHidden_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHidden.Click
    End Sub

    Private Sub btnReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        ' The refund question is asked before any database change, so the answer is known before
        ' the card is cleared.
        If MsgBox("카드 반납 처리하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
            Return
        End If

        Dim bDepositBacked As Boolean = False
        If CardDeposit > 0 Then
            If MsgBox("보증금이 " & NControlLibrary.NPASS.FormatComma(CardDeposit) & "원 있습니다." & _
                    " 보증금을 환급 하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                bDepositBacked = True
            End If
        End If

        EduCard = txtEducard.Text.Replace("-", "").Replace(" ", "")
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            '에듀그램 카드번호를 지워준다.
            If MemberCode.Length > 0 Then
                cmdSQL.CommandText = "UPDATE Member SET Educard='', Realcard='' WHERE Code=@Code "
            Else
                If UserID.Length > 0 Then
                    cmdSQL.CommandText = "UPDATE Users SET Educard='', Realcard='' WHERE Id=@Id "
                End If
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                .Add("@Id", SqlDbType.VarChar).Value = UserID
            End With
            ' The card columns are set to empty strings, not NULL, which the ISNULL reads in Load
            ' treat the same way.
            cmdSQL.ExecuteNonQuery()
            EduCard = ""
            RealCard = ""

        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
            ' If the update fails, this Return skips both the refund and the UI reset; Finally
            ' still closes the connection.
            Return
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' The refund runs only after Finally has closed the connection, because DepositReture
        ' opens it again itself.
        If bDepositBacked Then '보증금 환급
            DepositReture()
        End If


        ' This resets the form to the same state Load shows when no card exists. Clearing
        ' txtEducard fires TextChanged, which sets CardValid back to False.
        COMMONFUNCTION.ShowMsg("출입 카드가 반납 처리되었습니다.", 2)
        OldCard = ""
        txtOldCard.Text = "등록된 출입 카드가 없습니다."
        btnHidden.Enabled = False
        btnReturn.Enabled = False
        txtEducard.Text = ""

    End Sub


    ''' <summary>
    ''' The refund button is disabled for users at load and whenever the deposit is 0, so this path
    ''' normally serves members with a balance.
    ''' </summary>
    Private Sub btnDepositReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDepositReturn.Click
        If MsgBox("보증금(" & NControlLibrary.NPASS.FormatComma(CardDeposit) & "원)을 환급 하시겠습니까?", _
                  MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Return
        End If

        DepositReture()
    End Sub

    ''' <summary>
    ''' Zeroes the member's deposit, then inserts an expense row into Income for the amount
    ''' refunded. CardDeposit still holds the old balance here; for example, a deposit of 10000 logs
    ''' expenseprice 10000 with incomeprice 0. The insert must therefore come before
    ''' UpdateInfo_Deposit, which rereads the now-zero value into CardDeposit.
    ''' </summary>
    Private Sub DepositReture()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            If MemberCode.Length > 0 Then
                cmdSQL.CommandText = "UPDATE Member SET EduregDeposit = 0 WHERE code=@code "
            End If
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
            End With
            cmdSQL.ExecuteNonQuery()

            '입출금 기록저장
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "INSERT INTO Income(Incomediv, Incometitle, Incomeprice, " & _
                "expenseprice, memo, regdate) " & _
                "VALUES(@Incomediv, @Incometitle, @Incomeprice, @expenseprice, @memo, @regdate) "

            With cmdSQL.Parameters
                .Clear()
                .Add("@Incomediv", SqlDbType.VarChar).Value = "지출"
                .Add("@Incomeprice", SqlDbType.Int).Value = 0
                .Add("@expenseprice", SqlDbType.Int).Value = CardDeposit
                .Add("@Incometitle", SqlDbType.VarChar).Value = "보증금 환급"
                ' The memo is built from the name and code shown on the form, not from values read
                ' again from the database.
                .Add("@memo", SqlDbType.VarChar).Value = txtName.Text & "(" & txtCode.Text & ")학생의 보증금 환급"
                .Add("@regdate", SqlDbType.DateTime).Value = Now
            End With
            cmdSQL.ExecuteNonQuery()
        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

        ' This reread runs even if an exception occurred above, so the display shows whatever the
        ' database now holds.
        UpdateInfo_Deposit()
    End Sub

    ''' <summary>
    ''' Warns first if a deposit already exists, then opens the payment form for this member. The
    ''' balance is reread only when that form returns OK. The button is disabled for users at load.
    ''' </summary>
    Private Sub btnDepositPayment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDepositPayment.Click
        '보증금 납부 
        If CardDeposit > 0 Then
            If MsgBox("현재 보증금(" & NControlLibrary.NPASS.FormatComma(CardDeposit) & "원)이 있습니다." & vbCrLf & _
                      "그래도 계속하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return
            End If
        End If

        Try
            Dim frm As New frmMemberCardDepositPay
            frm.MemberCode = MemberCode

            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then '카드 보증금이 입력된 경우
                UpdateInfo_Deposit()
            End If
        Catch err As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, err.Message, err.StackTrace)
        End Try
    End Sub
End Class
