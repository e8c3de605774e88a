''' <summary>
''' A user control for entering a birth date through separate year, month and day combo boxes, plus
''' a combo for the calendar type. It joins the parts into text with a configurable separator. Most
''' getters read the combos' Text. The year comes from the selected item's code via
''' fnCodeCurrentCode. The overridden Text property routes to fnGetDate and fnSetDate. fnValidDate
''' checks day-of-month limits using the current combo values. All four combos share an optional
''' Enter-to-Tab key handler.
''' </summary>
Public Class NControlBirthday
    ''' <summary>
    ''' Each date combo gets a leading blank entry before the DF helper fills it, so a part can be
    ''' left unselected. Each combo's Text is then cleared, so the control starts empty.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.

        '콤보에 연도를 세팅한다.
        Me.cboBirthYear.Items.Add(New CodeItems("", "0", ""))
        Call DF.fnSetComboYear(1940, Me.cboBirthYear, False)

        '콤보에 월을 세팅한다.
        Me.cboBirthMonth.Items.Add(New CodeItems("", "0", ""))
        Call DF.fnSetComboMonth(Me.cboBirthMonth, False, False)

        '콤보에 날짜를 세팅한다.
        Me.cboBirthDay.Items.Add(New CodeItems("", "0", ""))
        Call DF.fnSetComboDay(Me.cboBirthDay, False, False)

        Me.cboBirthYear.Text = ""
        Me.cboBirthMonth.Text = ""
        Me.cboBirthDay.Text = ""

        '음력양력
        Call DF.fnSetComboCalenderSunTF(cboSunTF, False)
    End Sub

    '입력된 값의 데이터 및 날짜가 정상인지 체크
    Public Function fnValidDate() As Boolean
        Return Me.fnValidDate(False)
    End Function
    ''' <summary>
    ''' When blnValidSelected is set, a combo whose current code is 0 fails at once. The month is
    ''' read with Val on the combo text, so an empty month gives 0 and skips every check. February
    ''' rejects day 30 or later. It also rejects day 29 unless the year is a leap year: 2000 passes
    ''' because it divides by 400, and 1900 fails because it divides by 100 but not 400. April,
    ''' June, September and November reject day 31.
    ''' </summary>
    Public Function fnValidDate(ByVal blnValidSelected As Boolean) As Boolean
        Dim blnValid As Boolean = True
        Dim strMonth As String
        Dim intDay As Integer
        Dim intYear As Integer


        '필수여부 확인
        If blnValidSelected Then
            If fnCodeCurrentCode(cboBirthYear) = 0 Then Return False
            If fnCodeCurrentCode(cboBirthMonth) = 0 Then Return False
            If fnCodeCurrentCode(cboBirthDay) = 0 Then Return False
        End If

        intDay = fnCodeCurrentCode(cboBirthDay)

        strMonth = Me.fnGetMonth
        Select Case Val(strMonth)
            Case 2
                intYear = Me.fnGetYear
                If intDay > 29 Then  '입력 일자가 30 이상인 경우
                    blnValid = False

                ElseIf Not ((intYear Mod 4 = 0 And intYear Mod 100 <> 0) Or intYear Mod 400 = 0) And intDay = 29 Then
                    blnValid = False
                End If
            Case 4, 6, 9, 11

                If intDay = 31 Then
                    blnValid = False
                End If
        End Select

        Return blnValid
    End Function

    '사이에 들어갈 문자
    Private strSplitChar As String = "-"
    '엔터를 탭키로 변환하는 설정 처음엔 기본 false
    Private blnEnterToTabTF As Boolean = False

    '콤보박스 엔터키 설정
    Public Property fnSetEnterToTabTF() As Boolean
        Get
            Return blnEnterToTabTF
        End Get
        Set(ByVal value As Boolean)
            blnEnterToTabTF = value
        End Set
    End Property
    '사이에 들어갈 문자
    Public Property fnSetSplitChar() As String
        Get
            Return strSplitChar
        End Get
        Set(ByVal value As String)
            ' The separator is used by fnGetDate and fnGetMonthDay to join the parts, and by
            ' fnSetMonthDay to split its input.
            strSplitChar = value
        End Set
    End Property

    'date형으로 처리된 날짜값을 리턴 혹은 세팅한다.
    Public Overrides Property Text() As String
        Set(ByVal value As String)
            ' Setting Text parses the value through fnSetDate. Reading it rebuilds the string
            ' through fnGetDate, so a value may read back in a different format.
            fnSetDate = value
        End Set
        Get
            Return Me.fnGetDate
        End Get
    End Property

    'date형으로 처리된 날짜값을 리턴 혹은 세팅한다.
    Public ReadOnly Property fnGetDate() As String
        Get
            ' The year and separator are prepended only when a year is entered. Nothing is
            ' returned unless both month and day are set. Month and day are zero-padded, so year
            ' 1985, month 3 and day 7 with "-" give "1985-03-07". With no year, the result is
            ' "03-07".
            Dim strRtnDate As String = ""

            If cboBirthYear.Text.Length > 0 Then        '연도가 입력되어있다면
                strRtnDate = cboBirthYear.Text & strSplitChar
            End If

            If cboBirthMonth.Text.Length > 0 And cboBirthDay.Text.Length > 0 Then    '월,날짜가 입력되어있다면.
                strRtnDate = strRtnDate & cboBirthMonth.Text.PadLeft(2, "0") & strSplitChar & cboBirthDay.Text.PadLeft(2, "0")
                Return strRtnDate
            Else
                Return ""
            End If

        End Get
    End Property
    Public WriteOnly Property fnSetDate() As String
        Set(ByVal value As String)
            '셋팅 가능한 데이터일 경우에
            If IsDate(value) = True Then
                cboBirthYear.Text = CDate(value).Year
                cboBirthMonth.Text = CDate(value).Month
                cboBirthDay.Text = CDate(value).Day
            Else
                cboBirthYear.Text = ""
                cboBirthMonth.Text = ""
                cboBirthDay.Text = ""
            End If
        End Set
    End Property
    '년도 리턴 혹은 세팅
    Public ReadOnly Property fnGetYear() As String
        Get
            ' Unlike fnGetMonth and fnGetDay, which return the combo text, this returns the
            ' selected item's code.
            Return fnCodeCurrentCode(cboBirthYear)
        End Get
    End Property
    Public WriteOnly Property fnSetYear() As String
        Set(ByVal value As String)
            cboBirthYear.Text = value
        End Set
    End Property
    '월일만 리턴 혹은 세팅
    Public ReadOnly Property fnGetMonthDay() As String
        Get
            Dim strRtnDate As String = ""
            If cboBirthMonth.Text.Length > 0 And cboBirthDay.Text.Length > 0 Then    '월,날짜가 입력되어있다면
                Return cboBirthMonth.Text.PadLeft(2, "0") & strSplitChar & cboBirthDay.Text.PadLeft(2, "0")
            Else
                Return ""
            End If
        End Get
    End Property
    Public WriteOnly Property fnSetMonthDay() As String
        Set(ByVal value As String)
            ' The value is split on the current separator: the first part becomes the month and
            ' the second becomes the day. Each part goes through CInt, so "03-07" sets 3 and 7. A
            ' non-numeric part leaves its combo unchanged, and an empty value clears both.
            Dim strTempArr As String = ""

            If value.Length > 0 Then
                strTempArr = value.Split(strSplitChar.ToString())(0)
                If strTempArr.Length > 0 Then
                    If IsNumeric(strTempArr) = True Then
                        cboBirthMonth.Text = CInt(strTempArr)
                    End If
                End If

                strTempArr = value.Split(strSplitChar.ToString())(1)
                If strTempArr.Length > 0 Then
                    If IsNumeric(strTempArr) = True Then
                        cboBirthDay.Text = CInt(strTempArr)
                    End If
                End If
            Else
                cboBirthMonth.Text = ""
                cboBirthDay.Text = ""
            End If
        End Set
    End Property
    '월만 리턴 혹은 세팅
    Public ReadOnly Property fnGetMonth() As String
        Get
            Return cboBirthMonth.Text
        End Get
    End Property
    Public WriteOnly Property fnSetMonth() As String
        Set(ByVal value As String)
            cboBirthMonth.Text = value
        End Set
    End Property

    '일만 리턴 혹은 세팅
    Public ReadOnly Property fnGetDay() As String
        Get
            Return cboBirthDay.Text
        End Get
    End Property
    Public WriteOnly Property fnSetDay() As String
        Set(ByVal value As String)
            cboBirthDay.Text = value
        End Set
    End Property
    '음력유무 리턴 혹은 세팅
    Public ReadOnly Property fnGetSunTF() As Boolean
        Get
            ' Only a combo data value of "0" gives False; every other value gives True. The setter
            ' selects "1" or "0" to match.
            If fnComboData(cboSunTF) = "0" Then
                Return False
            Else
                Return True
            End If

        End Get
    End Property
    Public WriteOnly Property fnSetSunTF() As Boolean
        Set(ByVal value As Boolean)
            Call fnSetComboIdx(cboSunTF, IIf(value, "1", "0"))
        End Set
    End Property
    '양력 음력의 텍스트를 리턴
    Public ReadOnly Property fnGetSunLunarString() As String
        Get
            Return cboSunTF.Text
        End Get
    End Property
    '나이를 리턴한다.
    Public ReadOnly Property fnGetAge() As String
        Get
            ' Age is the current year minus the entered year plus one, so a birth in the current
            ' year counts as 1. An empty year gives 0.
            Dim intRtnAge As Integer = 0
            Dim strBirthYear As String = Strings.Right(Now.Year, 2)

            If cboBirthYear.Text.Length > 0 Then
                strBirthYear = cboBirthYear.Text
                intRtnAge = Now.Year - CInt(strBirthYear) + 1
            Else
                intRtnAge = 0
            End If

            Return intRtnAge
        End Get

    End Property

    Private Sub cboBirthYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBirthYear.KeyDown, cboBirthMonth.KeyDown, cboBirthDay.KeyDown, cboSunTF.KeyDown
        ' This one handler serves all four combos. Forwarding to MyBase.OnKeyDown lets subscribers
        ' of the control's own KeyDown see keys pressed inside it. When fnSetEnterToTabTF is on,
        ' Enter is also sent on as a Tab so focus moves forward.
        MyBase.OnKeyDown(e)
        If blnEnterToTabTF = True Then
            If e.KeyData = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub
End Class
