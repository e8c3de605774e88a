' Collects the identifying number used to issue a cash receipt for one member. On load, several
' queries keyed on MemberCode fill the combo box with candidates: the latest number used before,
' the member's two mobile numbers, the member's resident number, and each family member's resident
' and mobile numbers. Only values longer than six characters are kept. The user picks a candidate
' or switches to direct entry, and the OK button checks the date and number before setting
' DialogResult. MemberCode must be set before the form loads, because Load runs the queries.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.DateAndTime
Imports VARS

Public Class frmCashReceiptAdd
    ''' <summary>
    ''' One connection and command serve every query in RealationNumberRefresh. The reader dr is
    ''' closed after each query so that the next ExecuteReader can run on the same connection.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString), cmdSQL As SqlCommand = strConn.CreateCommand, dr As SqlDataReader
    Public MemberCode As String = "" '전체 프로그램에서 넘어와야 함.
    Dim SelectIndex As Integer = 0, DirectInput As Boolean = False


    Private Sub frmCashReceiptAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RealationNumberRefresh()
        chkSmsAlert.Checked = SMS(SMSINDEX_CASHTAX).SMSUserOrNot = False
        chkSmsAlert.Enabled = SMS(SMSINDEX_CASHTAX).SMSUserOrNot = False

        ' On first use these fall back to 0 and False.
        SelectIndex = rk.GetValue("TAX_SELECT_INDEX", 0)
        DirectInput = rk.GetValue("TAX_DIRECT_INPUT", False)

        ' Selecting index 0 raises SelectedIndexChanged, which fills the description. The saved
        ' direct-input state is restored only when there are no candidates, so the user can type a
        ' number.
        If cboCheckNumber.Items.Count > 0 Then
            cboCheckNumber.SelectedIndex = 0
        Else
            chkDirectInput.Checked = DirectInput
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Both settings are saved before validation, so they persist even when the checks below
        ' reject the input.
        rk.SetValue("TAX_SELECT_INDEX", cboCheckNumber.SelectedIndex)
        rk.SetValue("TAX_DIRECT_INPUT", chkDirectInput.Checked)

        ' Dates are compared as short date strings, so only the calendar day counts. If today is
        ' the 10th, the 10th and the 9th pass and the 8th is rejected.
        If (dtpAccountDate.Value.ToShortDateString = Now.ToShortDateString) = False And _
           (dtpAccountDate.Value.ToShortDateString = Now.AddDays(-1).ToShortDateString) = False Then
            MsgBox("날짜 지정은 오늘과 어제 날짜만 지정이 가능합니다.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' This checks Text rather than SelectedItem, so a number typed in direct-input mode is
        ' accepted.
        If cboCheckNumber.Text.Length = 0 Then
            MsgBox("현금영수증 발급을 위해 확인 번호를 입력하여 주세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If MsgBox("입력하신 번호 " & cboCheckNumber.Text & "가 정확합니까?" & vbCrLf & _
                  "위의 번호로 현금영수증이 발급됩니다.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        ' Setting DialogResult closes a form shown with ShowDialog and returns OK. Each earlier
        ' Exit Sub leaves the form open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    Private Sub RealationNumberRefresh()
        Try : Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text

            ' Ordering by idx DESC with TOP 1 yields the most recent non-null number. The @Code
            ' parameter added here stays on the command, because the later queries change only
            ' CommandText.
            cmdSQL.CommandText = "SELECT TOP 1 IDENTITY_CHECK FROM Member_CashTax WHERE Code=@Code AND NOT IDENTITY_CHECK IS NULL ORDER BY idx DESC "
            With cmdSQL.Parameters : .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = MemberCode
            End With
            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                While dr.Read
                    ' A DBNull value gives an empty string, so this length test also drops missing
                    ' values.
                    If dr("IDENTITY_CHECK").ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr("IDENTITY_CHECK"), dr("IDENTITY_CHECK"), "최근 발행한 번호"))
                    End If
                End While
            End If
            dr.Close()

            ' Ordinal 0 is Mobile2 and ordinal 1 is Mobile1, and the labels below follow that
            ' order.
            cmdSQL.CommandText = "SELECT Mobile2, Mobile1  FROM Member WHERE Code=@Code"
            dr = cmdSQL.ExecuteReader

            If dr.HasRows Then
                While dr.Read
                    If dr(0).ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr(0), dr(0), "부모님 휴대전화"))
                    End If
                    If dr(1).ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr(1), dr(1), "학생 휴대전화"))
                    End If
                End While
            End If
            dr.Close()

            cmdSQL.CommandText = "SELECT Jumin FROM Member WHERE Code=@Code"
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    If dr(0).ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr(0), dr(0), "학생 주민등록번호"))
                    End If
                End While
            End If
            dr.Close()

            ' Each family row can add up to two entries, both labelled with the family member's
            ' name and relation.
            cmdSQL.CommandText = "SELECT f_name, f_realation, f_Jumin, f_Mobile FROM Member_Family WHERE Code=@Code"
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                While dr.Read()
                    If dr("f_jumin").ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr("f_jumin"), dr("f_jumin"), dr("f_name") & "(" & dr("f_realation") & ")의 주민등록번호"))
                    End If
                    If dr("f_mobile").ToString.Length > 6 Then
                        cboCheckNumber.Items.Add(New VARS.clsMyList(dr("f_mobile"), dr("f_mobile"), dr("f_name") & "(" & dr("f_realation") & ")의 전화번호"))
                    End If
                End While
            End If
            dr.Close()
        Catch ex As Exception
            ' If an error occurs, entries added before it stay in the list. Finally closes the
            ' connection and restores the cursor in every case.
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close() : Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub cboCheckNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboCheckNumber.KeyPress
        txtDesc.Text = ""
        ' Backspace, Delete and Enter pass through. Any other non-numeric key is swallowed, so
        ' only digits can be typed.
        If (e.KeyChar = Chr(Keys.Back)) Or (e.KeyChar = Chr(127)) Then
        ElseIf e.KeyChar = Chr(Keys.Enter) Then

        ElseIf Char.IsNumber(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboCheckNumber_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCheckNumber.SelectedIndexChanged
        If chkDirectInput.Checked = False Then
            txtDesc.Text = "지금 선택한 번호는 " & CType(cboCheckNumber.SelectedItem, clsMyList).CodeData2 & " 입니다."
        End If
    End Sub

    Private Sub chkDirectInput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDirectInput.CheckedChanged
        ' DropDown allows free typing. DropDownList restricts the box to the list and resets it to
        ' the first item, which refreshes the description whenever the index actually changes.
        If chkDirectInput.Checked Then
            cboCheckNumber.DropDownStyle = ComboBoxStyle.DropDown
            txtDesc.Text = ""
        Else
            cboCheckNumber.DropDownStyle = ComboBoxStyle.DropDownList
            If cboCheckNumber.Items.Count > 0 Then cboCheckNumber.SelectedIndex = 0
        End If
    End Sub
End Class
