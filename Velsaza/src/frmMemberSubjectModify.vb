' Loads one member's subject enrollment by Idx through SP_GET_MEMBER_SUBJECT, lets the user edit
' it, and saves it with SP_SET_MEMBER_SUBJECT2. The caller must assign Idx before the form loads,
' because Load queries with it. Load and save share one connection and command held in fields;
' each handler clears the parameters, opens the connection and closes it in Finally. PriceDiv,
' read during load, decides whether a class count is required and whether the pay date is
' editable. FormLoadComplete keeps the SMS confirmation from firing while load fills the controls.
Imports System.Data.SqlClient
Public Class frmMemberSubjectModify
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand()
    Dim dr As SqlDataReader
    Dim MemberCode As String = ""

    ''' <summary>
    ''' Key of the enrollment row, used by both stored procedures. It stays 0 unless the caller sets
    ''' it.
    ''' </summary>
    Public Idx As Integer = 0

    ''' <summary>
    ''' Stays False until Load finishes, so chkAutoSMS_CheckedChanged ignores the value Load
    ''' assigns.
    ''' </summary>
    Dim FormLoadComplete As Boolean = False

    Private Sub frmMemberSubjectModify_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Text)

        ' The combos are filled before the reader runs so that the Text assignments below can pick
        ' existing items.
        fnSetComboMonthlyPayDay(cboPayDay)

        UpdateSubjectList(cboSubject, False)
        fnSetComboTeacher(cboTeacher)
        UpdateClassList(cboClass)

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_MEMBER_SUBJECT"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = Idx
            End With

            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read

                    MemberCode = dr("Code")

                    ' Tag keeps the stored subject so it can be compared with what the combo
                    ' actually accepted as Text.
                    cboSubject.Tag = dr("Subject").ToString
                    cboSubject.Text = dr("Subject").ToString
                    txtSubjectName.Text = dr("Subject")

                    cboTeacher.Text = dr("Teacher").ToString

                    cboAddInfo.Tag = dr("AddInfo").ToString

                    cboClass.Text = dr("Class").ToString

                    dtpPriceDay.Value = dr("PayDate")
                    txtPrice.MoneyValue = dr("Price")

                    PriceDiv = dr("PriceDiv")
                    ' PriceDiv False means date-based billing: the pay date is editable and the
                    ' count is hidden and set to 0. True locks the date and shows the stored class
                    ' count.
                    If Not CBool(dr("PriceDiv")) Then
                        dtpPriceDay.Enabled = True
                        txtPriceNumber.Text = "0"
                        lblPriceNumber.Visible = False
                        txtPriceNumber.Visible = False
                    Else
                        dtpPriceDay.Enabled = False
                        txtPriceNumber.Text = dr("PriceNum")
                        lblPriceNumber.Visible = True
                        txtPriceNumber.Visible = True
                    End If
                    chkAutoSMS.Checked = dr("IsAutoSms")
                    dtpRegdate.Value = dr("RegDate")
                    txtMemo.Text = dr("SubjectMemo")

                    fnSetComboIdx(cboPayDay, dr("Payday"))

                    ' The end-cancel option is offered only when Status equals this one value.
                    chkEndCancel.Visible = dr("Status") = "종료"

                End While
            End If
            dr.Close()

            ' When the combo did not take the stored subject as its text, the subject is added as
            ' an item and selected, and end-cancel is hidden again.
            If cboSubject.Tag <> cboSubject.Text Then
                cboSubject.Items.Add(cboSubject.Tag)
                cboSubject.Text = cboSubject.Tag

                chkEndCancel.Visible = False
            End If

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try


        ' Only when all five SMS entries report SMSUserOrNot as True is auto SMS forced off and
        ' disabled.
        If SMS(SMSINDEX_PAYDATE).SMSUserOrNot And SMS(SMSINDEX_PAYDATEBEFORE3).SMSUserOrNot And SMS(SMSINDEX_PAYDATEBEFORE5).SMSUserOrNot And SMS(SMSINDEX_PAYDATE3).SMSUserOrNot And SMS(SMSINDEX_PAYDATE5).SMSUserOrNot Then
            chkAutoSMS.Checked = False
            chkAutoSMS.Enabled = False
        End If

        ' The add-info list depends on the subject, so it is built after the subject is final; its
        ' Tag then restores the stored value.
        fnSetComboSubjectAddinfo(cboAddInfo, cboSubject.Text)
        cboAddInfo.Text = cboAddInfo.Tag

        FormLoadComplete = True

        txtMemo.Focus()
    End Sub
    Dim PriceDiv As Boolean = False

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Count-based billing cannot be saved without a numeric class count.
        If PriceDiv = True And IsNumeric(txtPriceNumber.Text) = False Then
            MsgBox("수업 횟수를 설정하여 주세요.", 48)
            txtPriceNumber.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()

            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SET_MEMBER_SUBJECT2"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = Idx
                .Add("@Subject", SqlDbType.VarChar).Value = cboSubject.Text
                .Add("@Price", SqlDbType.Int).Value = txtPrice.MoneyValue
                .Add("@PriceDiv", SqlDbType.Bit).Value = PriceDiv

                ' Date-based billing sends -1 as the class count.
                If PriceDiv Then .Add("@PriceNum", SqlDbType.Int).Value = txtPriceNumber.Text Else .Add("@PriceNum", SqlDbType.Int).Value = -1
                .Add("@Teacher", SqlDbType.VarChar).Value = cboTeacher.Text
                .Add("@Class", SqlDbType.VarChar).Value = cboClass.Text
                .Add("@Addinfo", SqlDbType.VarChar).Value = cboAddInfo.Text

                .Add("@PayDate", SqlDbType.SmallDateTime).Value = dtpPriceDay.Value
                .Add("@IsAutoSms", SqlDbType.Bit).Value = chkAutoSMS.Checked
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = dtpRegdate.Value
                .Add("@SubjectMemo", SqlDbType.VarChar).Value = txtMemo.Text

                .Add("@PayDay", SqlDbType.TinyInt).Value = fnComboCodeData(cboPayDay)

                .Add("@EndCancel", SqlDbType.Bit).Value = chkEndCancel.Checked

            End With

            cmdSQL.ExecuteNonQuery()

            fnAddWorking("수강 과목 변경(" & MemberCode & "/" & cboSubject.Text & ")")

            ShowMsg("수강 정보 변경이 완료되었습니다.", 2)

            ' The member's pay day is recalculated only for count-based billing; uncollected
            ' amounts are refreshed either way. An exception skips the DialogResult assignment, so
            ' the dialog stays open.
            If PriceDiv Then
                UpdatePayDay(MemberCode)
            End If

            UpdateMemberUncollect()

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub chkAutoSMS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoSMS.CheckedChanged
        ' This check skips the prompt during Load. Answering No re-checks the box, and that second
        ' event passes without a prompt because Checked is True.
        If FormLoadComplete = False Then Exit Sub

        If chkAutoSMS.Checked = False Then
            If MsgBox("이 수업에 대해서 납부일 알림 SMS가 전송되지 않습니다." & vbCrLf & "그래도 계속하시겠습니까?", vbQuestion + vbYesNo) = MsgBoxResult.No Then chkAutoSMS.Checked = True
        End If
    End Sub

    Private Sub dtpPriceDay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpPriceDay.ValueChanged

        ' For example, day 30 shows the pay-day combo and passes 30 to fnSetComboIdx. Day 27 hides
        ' the combo and its label.
        If dtpPriceDay.Value.Day >= 28 Then
            cboPayDay.Visible = True
            lblPayDay.Visible = True

            fnSetComboIdx(cboPayDay, dtpPriceDay.Value.Day)
        Else
            cboPayDay.Visible = False
            lblPayDay.Visible = False
        End If
    End Sub

    Private Sub OnlyNumber2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPriceNumber.KeyPress
        ' Backspace, Delete (127) and minus are let through; any other character that is not a
        ' number is discarded.
        If e.KeyChar = Chr(Keys.Back) Or e.KeyChar = Chr(127) Or e.KeyChar = "-" Then
        ElseIf Char.IsNumber(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub chkEndCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEndCancel.CheckedChanged
        ' Only checking the box prompts. Answering No unchecks it, and that event then returns
        ' here.
        If Not chkEndCancel.Checked Then Exit Sub
        If MsgBox("이 수강 과목의 상태를 정상으로 변경하시겠습니까?", vbYesNo + vbQuestion) = vbNo Then chkEndCancel.Checked = False
    End Sub
End Class
