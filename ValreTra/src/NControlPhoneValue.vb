''' <summary>
''' Edits a phone number as three parts: a prefix picked in cboNum1, or typed into txtNum1 when
''' fnSetLocalCodeDirectTF is on, followed by txtNum2 and txtNum3. Writes through Text, fnSetNumber
''' or SetNumber split a hyphenated value into those parts and mirror it into txtReadOlny. Reads
''' join the parts back and return an empty string when the combo shows "없음". NumberType loads the
''' prefix list, fnReadOnly and fnSetLocalCodeDirectTF decide which boxes are visible, and the
''' TextChanged handlers move focus forward as parts fill up. Assign NumberType before a number,
''' because it clears the list and selects its second entry.
''' </summary>
Public Class NControlPhoneValue
    ''' <summary>
    ''' Scratch value that every number getter and setter rebuilds before use, so no later read
    ''' depends on what it held before.
    ''' </summary>
    Private FullNumber As String = ""
    Private CurrType As InputType
    Private isReadOnly As Boolean = False
    ''' <summary>
    ''' Read by cboNum1_KeyDown to turn Enter into Tab, and copied into the inner text boxes.
    ''' </summary>
    Private blnEnterToTabTF As Boolean = False
    ''' <summary>
    ''' When True, the prefix comes from txtNum1 instead of cboNum1.
    ''' </summary>
    Private blnLocalCodeDirectTF As Boolean = False

#Region " 전화번호 Control 속성 값 설정"

    Property fnSetEnterToTabTF() As Boolean
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal blnValue As Boolean)
            blnEnterToTabTF = blnValue

            ' The flag is pushed into each inner box, the read-only display included, so all of
            ' them share one setting.
            txtNum1.fnSetEnterToTabTF = blnEnterToTabTF
            txtNum2.fnSetEnterToTabTF = blnEnterToTabTF
            txtNum3.fnSetEnterToTabTF = blnEnterToTabTF

            txtReadOlny.fnSetEnterToTabTF = blnEnterToTabTF
        End Set
    End Property

    Property fnSetLocalCodeDirectTF() As Boolean
        Get
            Return blnLocalCodeDirectTF
        End Get
        Set(ByVal blnValue As Boolean)
            blnLocalCodeDirectTF = blnValue

            ' At most one prefix editor is visible, and none while read-only. fnReadOnly uses the
            ' same formulas, so the two properties can be set in either order.
            txtNum1.Visible = Not (isReadOnly) And blnLocalCodeDirectTF
            cboNum1.Visible = Not (isReadOnly) And Not (blnLocalCodeDirectTF)
        End Set
    End Property
#End Region

#Region " 전화번호 데이타 값 설정"

    ''' <summary>
    ''' 전화번호(Control에 표시된 형태의 Text)를 사용자가 입력할 수도 있으므로 Get/Set 구문을 사용한다.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return SetNumber
        End Get
        Set(ByVal strValue As String)
            SetNumber = strValue
        End Set
    End Property

    ''' <summary>
    ''' 전화번호를 설정하의(XXX-XXXX-XXXX)  형태로 반환 또는 설정
    ''' </summary>
    Public Property SetNumber() As String
        Get
            ' Joins the parts with hyphens, e.g. "010", "1234", "5678" gives "010-1234-5678".
            If blnLocalCodeDirectTF = False Then
                FullNumber = cboNum1.Text & "-" & txtNum2.Text & "-" & txtNum3.Text
            Else
                FullNumber = txtNum1.Text & "-" & txtNum2.Text & "-" & txtNum3.Text
            End If

            ' The combo is checked even in direct-entry mode, so a "없음" left in the hidden combo
            ' still blanks the result.
            If cboNum1.Text = "없음" Then
                FullNumber = ""
            End If

            Return FullNumber
        End Get
        Set(ByVal value As String)
            ' Clearing selects the "없음" entry, so the fields are disabled through
            ' cboNum1_SelectedIndexChanged. In direct-entry mode the combo is hidden, so it is
            ' left as it is and the emptied fields stay open for a new number.
            If value.Length = 0 Then
                FullNumber = ""
                If blnLocalCodeDirectTF = False Then cboNum1.Text = "없음"
                txtNum1.Text = ""
                txtNum2.Text = ""
                txtNum3.Text = ""
            Else
                ' The first hyphen-separated part is added to the combo if it is missing, so the
                ' combo can select a prefix that NumberType did not load.
                FullNumber = DF.fnGetConvertPhoneNumber(value)

                If cboNum1.Items.Contains(FullNumber.Split("-")(0)) = False Then
                    cboNum1.Items.Add(FullNumber.Split("-")(0))
                End If

                ' The part count decides which boxes get filled. For example, "02-1234" gives two
                ' parts and clears txtNum3. Both prefix editors get the first part, so switching
                ' direct-entry mode keeps it. Four or more parts match no case and leave the boxes
                ' as they were.
                Select Case FullNumber.Split("-").Length
                    Case 3
                        cboNum1.Text = FullNumber.Split("-")(0)
                        txtNum1.Text = FullNumber.Split("-")(0)

                        txtNum2.Text = FullNumber.Split("-")(1)
                        txtNum3.Text = FullNumber.Split("-")(2)
                    Case 2
                        cboNum1.Text = FullNumber.Split("-")(0)
                        txtNum1.Text = FullNumber.Split("-")(0)

                        txtNum2.Text = FullNumber.Split("-")(1)
                        txtNum3.Text = ""
                    Case 1
                        cboNum1.Text = FullNumber.Split("-")(0)
                        txtNum1.Text = FullNumber.Split("-")(0)

                        txtNum2.Text = ""
                        txtNum3.Text = ""
                End Select
            End If

            ' The read-only display is refreshed on every set, clears included.
            txtReadOlny.Text = DF.fnFormatPhoneNumber(FullNumber, True)
        End Set
    End Property

    ''' <summary>
    ''' 전화번호를 설정하의(XXX-XXXX-XXXX)  형태로 반환 또는 설정
    ''' </summary>
    Public Property fnSetNumber() As String
        Get
            Return SetNumber
        End Get
        Set(ByVal value As String)
            SetNumber = value
        End Set
    End Property

    ''' <summary>
    ''' 전화번호를 구분자 ( - )없이 숫자로만 반환 :   012312341234
    ''' </summary>
    Public ReadOnly Property GetOnlyNumber() As String
        Get
            ' The same join without hyphens, e.g. "010", "1234", "5678" gives "01012345678".
            If blnLocalCodeDirectTF = False Then
                FullNumber = cboNum1.Text & txtNum2.Text & txtNum3.Text
            Else
                FullNumber = txtNum1.Text & txtNum2.Text & txtNum3.Text
            End If

            If cboNum1.Text = "없음" Then
                FullNumber = ""
            End If

            Return FullNumber
        End Get
    End Property

    ''' <summary>
    ''' 전화번호를 구분자 ( - )없이 숫자로만 반환 :   012312341234
    ''' </summary>
    Public ReadOnly Property fnGetOnlyNumber() As String
        Get
            Return GetOnlyNumber
        End Get
    End Property


    ''' <summary>
    ''' 전화번호를 설정하의(XXX-XXXX-XXXX)  형태로 반환
    ''' </summary>
    Public ReadOnly Property GetNumberWithSymbol() As String
        Get
            Return SetNumber
        End Get
    End Property

    ''' <summary>
    ''' 전화번호를 설정하의(XXX-XXXX-XXXX)  형태로 반환
    ''' </summary>
    Public ReadOnly Property fnGetNumberWithSymbol() As String
        Get
            Return GetNumberWithSymbol
        End Get
    End Property

#End Region

#Region " 전화번호 속성 설정 "

    Property fnReadOnly() As Boolean
        Get
            Return isReadOnly
        End Get
        Set(ByVal value As Boolean)
            ' Read-only mode hides every editor and shows only txtReadOlny, which SetNumber keeps
            ' filled.
            isReadOnly = value

            txtReadOlny.Visible = isReadOnly
            cboNum1.Visible = Not (isReadOnly) And Not (blnLocalCodeDirectTF)

            txtNum1.Visible = Not (isReadOnly) And (blnLocalCodeDirectTF)
            txtNum2.Visible = Not (isReadOnly)
            txtNum3.Visible = Not (isReadOnly)
        End Set
    End Property

    Property NumberType() As InputType
        Get
            Return CurrType
        End Get
        Set(ByVal value As InputType)
            CurrType = value
            ' The list is rebuilt from scratch, so any prefixes that SetNumber added are dropped.
            cboNum1.Items.Clear()

            ' For All, the mobile block supplies the single "없음" at index 0; Telephone adds its
            ' own below, so each type lists it once, first.
            If value = InputType.All Or value = InputType.Mobile Then
                With cboNum1.Items
                    .Add("없음")
                    .Add("010")
                    .Add("011")
                    .Add("016")
                    .Add("017")
                    .Add("018")
                    .Add("019")
                End With
            End If

            If value = InputType.All Or value = InputType.Telephone Then
                With cboNum1.Items
                    If value = InputType.Telephone Then
                        .Add("없음")
                    End If
                    .Add("02")
                    .Add("031")
                    .Add("032")
                    .Add("033")
                    .Add("041")
                    .Add("042")
                    .Add("043")
                    .Add("044")
                    .Add("051")
                    .Add("052")
                    .Add("053")
                    .Add("054")
                    .Add("055")
                    .Add("061")
                    .Add("062")
                    .Add("063")
                    .Add("064")

                    .Add("070")
                    .Add("080")

                    .Add("0303")
                    .Add("0502")
                    .Add("0505")
                    .Add("0506")

                    .Add("1544")
                    .Add("1566")
                    .Add("1577")
                    .Add("1588")
                    .Add("1599")
                    .Add("1600")
                    .Add("1670")
                    .Add("1899")
                End With

                ' Only lists that include landline prefixes end with the direct-entry item; a
                ' Mobile list has none.
                cboNum1.Items.Add("직접입력")
            End If

            ' Index 1 is the first real prefix after "없음", e.g. "010" for Mobile and All, "02" for
            ' Telephone. A value outside the enum, such as the default 0, leaves the list empty
            ' and nothing selected.
            If cboNum1.Items.Count > 0 Then
                cboNum1.SelectedIndex = 1
            End If
        End Set
    End Property

    Property fnNumberType() As InputType
        Get
            Return NumberType
        End Get
        Set(ByVal value As InputType)
            NumberType = value
        End Set
    End Property


    ''' <summary>
    ''' Requires at least 4 characters across txtNum2 and txtNum3 when the prefix is 4 long, such as
    ''' "1588" with "1234", and at least 6 otherwise, so "010" with "123" and "45" fails. On failure
    ''' it shows a message built from strName and strParticle, focuses txtNum2 and returns False.
    ''' </summary>
    Public Function fnValidInput(ByVal strName As String, ByVal strParticle As String) As Boolean
        Dim blnComplate As Boolean = True

        If If(blnLocalCodeDirectTF, txtNum1.Text, cboNum1.Text).Length = 4 Then
            If (txtNum2.Text & txtNum3.Text).Length < 4 Then
                blnComplate = False

                MsgBox(strName & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")

                txtNum2.Focus()
                Return False
            End If
        Else
            If (txtNum2.Text & txtNum3.Text).Length < 6 Then
                blnComplate = False

                MsgBox(strName & strParticle & " 입력하여 주세요.", MsgBoxStyle.Exclamation, "확인")

                txtNum2.Focus()

                Return False
            End If
        End If

        Return blnComplate
    End Function

#End Region

#Region " 전화번호 자동 포커스 "
    ''' <summary>
    ''' 지역 번호 입력 완료시 다음 포커스 설정
    ''' </summary>
    Private Sub txtNum1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum1.TextChanged
        ' Moves on once the typed prefix reaches 3 or 4 characters, or equals "02", the only
        ' two-digit prefix in the lists. SetNumber and cboNum1_SelectedIndexChanged also write
        ' txtNum1, so they can move focus here too.
        If txtNum1.Text.Trim.Length = 3 Or txtNum1.Text.Trim.Length = 4 Then
            txtNum2.Focus()
        ElseIf txtNum1.Text.Trim.Length = 2 And txtNum1.Text = "02" Then
            txtNum2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' 호출 번호 입력 완료시 다음 포커스 설정
    ''' </summary>
    Private Sub txtNum2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum2.TextChanged
        ' Four digits complete the middle part and send focus to txtNum3.
        If txtNum2.Text.Trim.Length = 4 Then
            txtNum3.Focus()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Control 초기화 이벤트
    ''' </summary>
    Private Sub NControlPhoneValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Falls back to the first entry only when the combo has items but shows no text.
        If cboNum1.Items.Count > 0 Then
            If cboNum1.Text = "" Then
                cboNum1.SelectedIndex = 0
            End If
        End If

        ControlResize()
    End Sub

    ''' <summary>
    ''' Control이 Resize 될때 각 입력  Control 의 크기들을 조절
    ''' </summary>
    Private Sub NControlPhoneValue_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlResize()
    End Sub

    ''' <summary>
    ''' Control의 전체 크기에 간격 8을 더해 입력칸의 수(3)로 나눈 뒤 간격 8을 빼서 각 입력칸의 크기를 구한다.
    ''' </summary>
    Private Sub ControlResize()
        Dim intSize As Integer = 0
        Try
            ' For a width of 250: (250 + 8) / 3 = 86, minus 8 gives 78 per box, each 21 high. Only
            ' txtNum2 and txtNum3 are placed, each one box width plus the gap of 8 to the right of
            ' the one before it.
            intSize = Math.Round((Me.Size.Width + 8) / 3) - 8

            cboNum1.Size = New Size(intSize, 21)
            txtNum1.Size = New Size(intSize, 21)
            txtNum2.Size = New Size(intSize, 21)
            txtNum3.Size = New Size(intSize, 21)

            txtNum2.Location = New Point(cboNum1.Location.X + intSize + 8, 1)
            txtNum3.Location = New Point(txtNum2.Location.X + intSize + 8, 1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboNum1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNum1.SelectedIndexChanged
        ' Picking "없음" disables all three text parts, and any other entry enables them again.
        txtNum1.Enabled = Not (cboNum1.Text = "없음")
        txtNum2.Enabled = Not (cboNum1.Text = "없음")
        txtNum3.Enabled = Not (cboNum1.Text = "없음")

        ' The direct-entry item makes the combo editable and is removed, so it cannot be picked
        ' again until NumberType rebuilds the list. Any other pick is copied into txtNum1 so that
        ' both prefix editors agree.
        If cboNum1.Text = "직접입력" Then
            cboNum1.DropDownStyle = ComboBoxStyle.DropDown
            cboNum1.Items.Remove("직접입력")
            cboNum1.Focus()
        Else
            txtNum1.Text = cboNum1.Text
        End If
    End Sub

    Private Sub MyBase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress, cboNum1.KeyPress, txtNum2.KeyPress, txtNum3.KeyPress
        ' KeyPress reports Ctrl+V as character 22 and Ctrl+C as 3. A paste loads the whole
        ' clipboard text through fnSetNumber, but only when that text starts with "0", e.g.
        ' "010-1234-5678". A copy puts the hyphenated Text on the clipboard.
        If Asc(e.KeyChar) = 22 Then
            If Clipboard.GetData(DataFormats.Text) IsNot Nothing AndAlso Strings.Left(Clipboard.GetData(DataFormats.Text).ToString(), 1) = "0" Then
                Me.fnSetNumber = Clipboard.GetData(DataFormats.Text).ToString()
            End If
        ElseIf Asc(e.KeyChar) = 3 Then
            Clipboard.SetDataObject(Me.Text)
        End If
    End Sub

#Region " 이벤트 설정 "

    Private Sub cboNum1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboNum1.KeyDown
        ' Enter in the combo becomes Tab only when fnSetEnterToTabTF is on.
        If blnEnterToTabTF = True Then
            If e.KeyData = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' All is 3, one more than Telephone, and NumberType checks it separately against each of the
    ''' other two values.
    ''' </summary>
    Enum InputType
        Mobile = 1
        Telephone = 2
        All
    End Enum

End Class
