''' <summary>
''' Resident registration number entry: six digits, a dash, seven digits. The first digit of the
''' back part gives the sex (odd male, even female) for the combo set by fnSetSexCombo; the real-name
''' button checks the number against the name in the text box set by fnSetTextBox.
''' </summary>
Public Class NControlJumin
    ''' <summary>
    ''' Each flag setter stores its value here and pushes it onto the inner controls at once.
    ''' </summary>
    Private blnEnterToTabTF As Boolean = False
    Private blnPasswordModeTF As Boolean = False
    Private blnReadNameCheckTF As Boolean = False
    Private cboSexCombo As ComboBox = Nothing
    Private txtNameBox As TextBox = Nothing

#Region " 주민번호 Control 속성 값 설정"

    Property fnSetEnterToTabTF() As Boolean
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal blnValue As Boolean)
            blnEnterToTabTF = blnValue
            ' Both inner boxes get the same setting, so Enter behaves the same in the front and
            ' back parts.
            txtJumin1.fnSetEnterToTabTF = blnEnterToTabTF
            txtJumin2.fnSetEnterToTabTF = blnEnterToTabTF
        End Set
    End Property

    Property fnSetPasswordModeTF() As Boolean
        Get
            Return blnPasswordModeTF
        End Get
        Set(ByVal blnValue As Boolean)
            blnPasswordModeTF = blnValue
            ' Only the back seven digits are masked, and Chr(0) switches masking off again.
            txtJumin2.PasswordChar = IIf(blnPasswordModeTF, "*"c, Chr(0))
        End Set
    End Property

    Property fnSetReadNameCheckTF() As Boolean
        Get
            Return blnReadNameCheckTF
        End Get
        Set(ByVal blnValue As Boolean)
            blnReadNameCheckTF = blnValue
            ' Load sets this visibility again from the stored flag.
            btnRealName.Visible = blnReadNameCheckTF
        End Set
    End Property

    Property fnSetSexCombo() As ComboBox
        Get
            Return cboSexCombo
        End Get
        Set(ByVal value As ComboBox)
            cboSexCombo = value
        End Set
    End Property

    Property fnSetTextBox() As TextBox
        Get
            Return txtNameBox
        End Get
        Set(ByVal value As TextBox)
            txtNameBox = value
        End Set
    End Property
#End Region

#Region " 주민번호 데이타 값 설정"

    ''' <summary>
    ''' 주민번호를 XXXXXX-XXXXXXX 형태로 반환 또는 설정
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            ' Empty parts give an empty string rather than a lone dash, but one filled part still
            ' returns the dash, for example "123456-".
            If txtJumin1.Text.Length = 0 And txtJumin2.Text.Length = 0 Then Return ""
            Return txtJumin1.Text & "-" & txtJumin2.Text
        End Get
        Set(ByVal value As String)
            ' Appending an empty string turns Nothing into a string before it is passed on.
            value = DF.fnGetOnlyNumberInString(value & "")
            ' The first six characters form the front part and the rest from the seventh form the
            ' back. For example, "1234561234567" splits into "123456" and "1234567". The appended
            ' space is trimmed away.
            txtJumin1.Text = Microsoft.VisualBasic.Left(value, 6)
            txtJumin2.Text = Mid(value & " ", 7).Trim
        End Set
    End Property

    Private Function fnGetOnlyNumber() As String
        Return txtJumin1.Text & txtJumin2.Text
    End Function
#End Region

    Private Sub NControlJumin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        btnRealName.Visible = blnReadNameCheckTF
    End Sub

    Private Sub txtJumin1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin1.TextChanged
        ' Focus moves on only while the user types here, so setting Text in code doesn't jump
        ' focus.
        If txtJumin1.Focused AndAlso txtJumin1.Text.Length = 6 Then txtJumin2.Focus()
    End Sub

    Private Sub txtJumin2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin2.TextChanged
        ' Without a linked combo, or with an empty back part, the sex is left unchanged.
        If cboSexCombo Is Nothing OrElse txtJumin2.Text.Length = 0 Then Exit Sub
        Select Case txtJumin2.Text.Substring(0, 1)
            Case "1", "3", "5", "7", "9"
                DF.fnSetComboIdx(cboSexCombo, "1")
            Case "2", "4", "6", "8", "0"
                DF.fnSetComboIdx(cboSexCombo, "0")
        End Select
    End Sub

    Private Sub txtJumin2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumin2.Leave
        ' Leaving with fewer than 13 digits shows no message, so partial entry is allowed.
        If fnGetOnlyNumber.Length = 13 AndAlso Not DF.fnValidJumin(fnGetOnlyNumber) Then
            MsgBox("잘못된 주민등록번호입니다. 다시 입력하여 주세요.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnRealName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRealName.Click
        If Not DF.fnValidJumin(fnGetOnlyNumber) Or fnGetOnlyNumber.Length <> 13 Then
            MsgBox("잘못된 주민등록번호입니다. 다시 입력하여 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim strName As String = ""
        ' The name box is optional, and without one an empty name is passed.
        If txtNameBox IsNot Nothing Then strName = txtNameBox.Text
        DF.fnValidRealName(strName, fnGetOnlyNumber)
    End Sub
End Class
