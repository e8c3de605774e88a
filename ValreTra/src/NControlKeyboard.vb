' An on-screen Korean/English keyboard control: clicking a key label turns its tagged text into
' input for a bound TextBox, building Hangul syllables from single jamo as it goes. fnKeyboardInit
' gives every label four strings. The toggle handlers flip the Korean and shift layers and relabel
' the keys, and lblKey1_Click passes the chosen string to fnConbineHangle. That function keeps the
' open syllable in strKeys and intCount, moves finished text into strTempString through
' fnGetHangleWithInit, and returns the open syllable, which fnGethangle builds with the fnGetCho,
' fnGetJung and fnGetJong tables. Nothing is shown until a box is set through fnSetTextBox; from
' then on each key press rewrites the box as committed text plus the open syllable.
Imports System.Windows.Forms
Imports System.Drawing
Public Class NControlKeyboard

    Public Sub New()
        MyBase.New()

        '이 호출은 Windows 폼 디자이너에 필요합니다.
        InitializeComponent()

        '초기화 코드를 InitializeComponent() 호출 뒤에 추가하십시오.

    End Sub

#Region "NControlKeyboard 입력"

    Private KeyStatus As enKeyStatus = enKeyStatus.Complite '입력가능상태,한글조합상태,입력완료
    ''' <summary>
    ''' Slots of the syllable being built: 0 is the initial consonant (or a bare vowel for a
    ''' moment), 1 the vowel, 2 the first final consonant and 3 the second final; Chr(0) marks an
    ''' empty slot.
    ''' </summary>
    Private strKeys() As Char = {Chr(0), Chr(0), Chr(0), Chr(0)}
    ''' <summary>
    ''' Number of filled slots in strKeys, so it is also the index of the next slot to fill; the
    ''' transitions in fnConbineHangle keep it between 0 and 4.
    ''' </summary>
    Private intCount As Integer = 0 '조합가능상태

    '한글조합코드=
    Private VAR_JA_START As Integer = 12593
    ''' <summary>
    ''' Together with VAR_JA_START, these bound the Unicode Hangul Compatibility Jamo codes: 12593
    ''' to 12622 are the consonants ㄱ to ㅎ (U+3131 to U+314E), and 12623 to 12643 are the vowels ㅏ
    ''' to ㅣ (U+314F to U+3163).
    ''' </summary>
    Private VAR_JA_END As Integer = 12622
    Private VAR_MO_START As Integer = 12623
    Private VAR_MO_END As Integer = 12643
    ''' <summary>
    ''' The open syllable returned by the last fnConbineHangle call; it is shown after strTempString
    ''' but is not yet part of it.
    ''' </summary>
    Private strTempKeys As String = ""
    ''' <summary>
    ''' Committed text: it is loaded from the target box when the box is set and grows as syllables
    ''' and plain keys are finished.
    ''' </summary>
    Private strTempString As String = ""
    ''' <summary>
    ''' True selects the Korean layer of each key; lblE01 and fnSetKeyTypeHangleTF change it.
    ''' </summary>
    Private blnHanTF  As Boolean = True
    ''' <summary>
    ''' Shift stays on after a key is typed; only another press of a shift key turns it off.
    ''' </summary>
    Private blnShift  As Boolean = False
    Private txtTarget As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Empties the syllable slots and tags the key labels. intCount is not reset here, so it keeps
    ''' its field value.
    ''' </summary>
    Private Sub ucKeyboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strKeys(0) = Chr(0)
        strKeys(1) = Chr(0)
        strKeys(2) = Chr(0)
        strKeys(3) = Chr(0)
        strTempKeys = ""

        Call fnKeyboardInit()

    End Sub

    ''' <summary>
    ''' Each key label's Tag gets four strings in the order Korean, Korean with shift, English,
    ''' English with shift; lblKey1_Click and fnKeyboardKeyChange read them back by mode. Keys whose
    ''' four strings are equal are control keys: ← backspace, → tab, ↙ enter, ↑ shift, ▷ language
    ''' and ↔ space. fnConbineHangle or the toggle handlers give them their meaning.
    ''' </summary>
    Private Sub fnKeyboardInit()
        Try
            '숫자부-->

            lblA01.Tag = New CodeItems("`", "~", "`", "~")
            lblA02.Tag = New CodeItems("1", "!", "1", "!")
            lblA03.Tag = New CodeItems("2", "@", "2", "@")
            lblA04.Tag = New CodeItems("3", "#", "3", "#")
            lblA05.Tag = New CodeItems("4", "$", "4", "$")
            lblA06.Tag = New CodeItems("5", "%", "5", "%")
            lblA07.Tag = New CodeItems("6", "^", "6", "^")
            lblA08.Tag = New CodeItems("7", "&", "7", "&")
            lblA09.Tag = New CodeItems("8", "*", "8", "*")
            lblA10.Tag = New CodeItems("9", "(", "9", "(")
            lblA11.Tag = New CodeItems("0", ")", "0", ")")
            lblA12.Tag = New CodeItems("-", "_", "-", "_")
            lblA13.Tag = New CodeItems("=", "+", "=", "+")
            lblA14.Tag = New CodeItems("\", "|", "\", "|")
            lblA15.Tag = New CodeItems("←", "←", "←", "←")
            '2번째줄->
            lblB01.Tag = New CodeItems("→", "→", "→", "→")
            ' In the Korean layer, shift changes only the keys that have a doubled form (ㅃ ㅉ ㄸ ㄲ
            ' ㅆ) and the vowels ㅒ ㅖ; the other letter keys repeat the plain jamo.
            lblB02.Tag = New CodeItems("ㅂ", "ㅃ", "q", "Q")
            lblB03.Tag = New CodeItems("ㅈ", "ㅉ", "w", "W")
            lblB04.Tag = New CodeItems("ㄷ", "ㄸ", "e", "E")
            lblB05.Tag = New CodeItems("ㄱ", "ㄲ", "r", "R")
            lblB06.Tag = New CodeItems("ㅅ", "ㅆ", "t", "T")
            lblB07.Tag = New CodeItems("ㅛ", "ㅛ", "y", "Y")
            lblB08.Tag = New CodeItems("ㅕ", "ㅕ", "u", "U")
            lblB09.Tag = New CodeItems("ㅑ", "ㅑ", "i", "I")
            lblB10.Tag = New CodeItems("ㅐ", "ㅒ", "o", "O")
            lblB11.Tag = New CodeItems("ㅔ", "ㅖ", "p", "P")
            lblB12.Tag = New CodeItems("[", "{", "[", "{")
            lblB13.Tag = New CodeItems("]", "}", "]", "}")
            lblB14.Tag = New CodeItems("↙", "↙", "↙", "↙")
            '3번째줄->
            lblC01.Tag = New CodeItems("↑", "↑", "↑", "↑")
            lblC02.Tag = New CodeItems("ㅁ", "ㅁ", "a", "A")
            lblC03.Tag = New CodeItems("ㄴ", "ㄴ", "s", "S")
            lblC04.Tag = New CodeItems("ㅇ", "ㅇ", "d", "D")
            lblC05.Tag = New CodeItems("ㄹ", "ㄹ", "f", "F")
            lblC06.Tag = New CodeItems("ㅎ", "ㅎ", "g", "G")
            lblC07.Tag = New CodeItems("ㅗ", "ㅗ", "h", "H")
            lblC08.Tag = New CodeItems("ㅓ", "ㅓ", "j", "J")
            lblC09.Tag = New CodeItems("ㅏ", "ㅏ", "k", "K")
            lblC10.Tag = New CodeItems("ㅣ", "ㅣ", "l", "L")
            lblC11.Tag = New CodeItems(";", ":", ";", ":")
            lblC12.Tag = New CodeItems("'", """", "'", """")
            '4번째줄->
            lblD01.Tag = New CodeItems("↑", "↑", "↑", "↑")
            lblD02.Tag = New CodeItems("ㅋ", "ㅋ", "z", "Z")
            lblD03.Tag = New CodeItems("ㅌ", "ㅌ", "x", "X")
            lblD04.Tag = New CodeItems("ㅊ", "ㅊ", "c", "C")
            lblD05.Tag = New CodeItems("ㅍ", "ㅍ", "v", "V")
            lblD06.Tag = New CodeItems("ㅠ", "ㅠ", "b", "B")
            lblD07.Tag = New CodeItems("ㅜ", "ㅜ", "n", "N")
            lblD08.Tag = New CodeItems("ㅡ", "ㅡ", "m", "M")
            lblD09.Tag = New CodeItems(",", "<", ",", "<")
            lblD10.Tag = New CodeItems(".", ">", ".", ">")
            lblD11.Tag = New CodeItems("/", "?", "/", "?")
            lblD12.Tag = New CodeItems("↑", "↑", "↑", "↑")
            '5번째줄
            lblE01.Tag = New CodeItems("▷", "▷", "▷", "▷")
            lblE02.Tag = New CodeItems("↔", "↔", "↔", "↔")

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Relabels every key on Panel1 for the current language and shift state, using the same choice
    ''' of Tag string that lblKey1_Click uses for input.
    ''' </summary>
    Private Sub fnKeyboardKeyChange()
        Dim strTemp As String = ""
        Dim c As Control
        Try
            For Each c In Panel1.Controls
                strTemp = c.Text
                ' Only Labels are touched; a label whose four Tag strings are equal, such as an
                ' arrow key, keeps its text in every mode.
                If c.GetType Is GetType(System.Windows.Forms.Label) Then
                    '
                    If CodeItems.fnCtype(c.Tag).CodeAString = CodeItems.fnCtype(c.Tag).CodeData And CodeItems.fnCtype(c.Tag).CodeAString = CodeItems.fnCtype(c.Tag).CodeData2 And CodeItems.fnCtype(c.Tag).CodeAString = CodeItems.fnCtype(c.Tag).CodeData3 Then
                    ElseIf blnHanTF = True Then
                        If blnShift = False Then
                            c.Text = CodeItems.fnCtype(c.Tag).CodeAString
                        Else
                            c.Text = CodeItems.fnCtype(c.Tag).CodeData
                        End If
                    Else
                        If blnShift = False Then
                            c.Text = CodeItems.fnCtype(c.Tag).CodeData2
                        Else
                            c.Text = CodeItems.fnCtype(c.Tag).CodeData3
                        End If
                    End If
                    '
                End If

            Next

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol(Me.Text, ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Switches language and relabels. An open syllable is not committed here; it stays pending
    ''' until the next key finishes it.
    ''' </summary>
    Private Sub lblE06_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblE01.Click
        blnHanTF = Not blnHanTF
        Call fnKeyboardKeyChange()
    End Sub

    ''' <summary>
    ''' Switches shift and relabels the keys.
    ''' </summary>
    Private Sub lblC01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblC01.Click, lblD01.Click, lblD12.Click
        blnShift = Not blnShift
        Call fnKeyboardKeyChange()
    End Sub

    ''' <summary>
    ''' Handles every typing key. It picks the Tag string for the current language and shift state,
    ''' feeds it to fnConbineHangle and keeps the returned open syllable. It then rewrites the whole
    ''' target box.
    ''' </summary>
    Private Sub lblKey1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA01.Click, lblA02.Click, lblA03.Click, lblA04.Click, lblA05.Click, lblA06.Click, lblA07.Click, lblA08.Click, lblA09.Click, lblA10.Click, lblA11.Click, lblA12.Click, lblA13.Click, lblA14.Click, lblA15.Click, lblB01.Click, lblB02.Click, lblB03.Click, lblB04.Click, lblB05.Click, lblB06.Click, lblB07.Click, lblB08.Click, lblB09.Click, lblB10.Click, lblB11.Click, lblB12.Click, lblB13.Click, lblB14.Click, lblC02.Click, lblC03.Click, lblC04.Click, lblC05.Click, lblC06.Click, lblC07.Click, lblC08.Click, lblC09.Click, lblC10.Click, lblC11.Click, lblC12.Click, lblD02.Click, lblD03.Click, lblD04.Click, lblD05.Click, lblD06.Click, lblD07.Click, lblD08.Click, lblD09.Click, lblD10.Click, lblD11.Click, lblE02.Click
        If blnHanTF = True Then
            If blnShift = False Then
                strTempKeys = fnConbineHangle(CodeItems.fnCtype(sender.Tag).CodeAString)
            Else
                strTempKeys = fnConbineHangle(CodeItems.fnCtype(sender.Tag).CodeData)
            End If
        Else
            If blnShift = False Then
                strTempKeys = fnConbineHangle(CodeItems.fnCtype(sender.Tag).CodeData2)
            Else
                strTempKeys = fnConbineHangle(CodeItems.fnCtype(sender.Tag).CodeData3)
            End If
        End If

        ' The box is rebuilt from strTempString plus the open syllable, so any text put into the
        ' box by other means since the target was set is replaced. The caret is moved to the end
        ' and scrolled into view.
        If txtTarget Is Nothing = False Then
            txtTarget.Text = strTempString & strTempKeys
            txtTarget.SelectionStart = txtTarget.TextLength
            txtTarget.ScrollToCaret()
        End If


    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim d As Integer = 0
    End Sub

#Region " 한글변환 "

    ''' <summary>
    ''' A small state machine for Hangul input. It decides from the key's code point whether the key
    ''' is a consonant, a vowel or something else. It then fills, combines or commits the strKeys
    ''' slots according to intCount, and returns the text of the syllable still open. Finished text
    ''' goes into strTempString, not into the return value.
    ''' </summary>
    Private Function fnConbineHangle(ByVal strKeyCode As String) As String
        Dim strTemp As String = ""
        ' Code point of the key's first character; English letters, digits and symbols fall
        ' outside both jamo ranges and take the last branch.
        Dim intCode As integer = char.ConvertToUtf32(strKeyCode,0)
        Dim COM_BAK As Char
        Dim JOOM_BAK As Char
        If intCode >= VAR_JA_START And intCode <= VAR_JA_END Then
            '/////////////////////////////////////////////////////
            '////////////////// 자음 //////////////////////////
            '/////////////////////////////////////////////////////
            Select Case intCount
                ' No syllable is open: the consonant becomes the initial and is shown by itself.
                Case 0  ': 첫번째 키 입력
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                ' Only an initial is open, so a second consonant cannot join it. The old consonant
                ' is committed and the new one starts a new syllable; for example, ㄱ then ㄴ
                ' commits ㄱ and leaves ㄴ open.
                Case 1  ': 종성입력
                    strTemp = fnGetHangleWithInit()
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                ' Initial and vowel are pending, so the consonant goes into slot 2 as the first
                ' final. A consonant that can't be a final commits the syllable and starts a new one.
                Case 2  ': 종성입력
                    ' fnGetJong gives -1 for ㄸ, ㅃ and ㅉ, which cannot be finals. So 가 followed by
                    ' ㄸ commits 가 and leaves ㄸ open.
                    If fnGetJong(strKeyCode, Chr(0)) > 0 Then
                        strKeys(intCount) = strKeyCode
                        intCount += 1
                        strTemp = fnGethangle()
                    Else
                        strTemp = fnGetHangleWithInit()
                        strKeys(intCount) = strKeyCode
                        intCount += 1
                        strTemp = fnGethangle()
                    End If

                Case 3  ': 종성입력
                    ' A second final is accepted only when the pair forms a listed compound such
                    ' as ㄹ+ㄱ (ㄺ) or ㄱ+ㄱ (ㄲ). Otherwise 각 followed by ㄴ commits 각 and opens ㄴ.
                    If fnGetJong(strKeys(2), strKeyCode) > 0 Then
                        strKeys(intCount) = strKeyCode
                        intCount += 1
                        strTemp = fnGethangle()
                    Else
                        strTemp = fnGetHangleWithInit()
                        strKeys(intCount) = strKeyCode
                        intCount += 1
                        strTemp = fnGethangle()
                    End If

                ' Both final slots are full, so any consonant commits the syllable and opens a new
                ' one.
                Case 4
                    strTemp = fnGetHangleWithInit()
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                ' Reached only if intCount leaves the range 0 to 4. The message box lists the
                ' count, the four slots and the key.
                Case Else
                    MsgBox("나올수 없는 경우:" & intCount & "/" & strKeys(0) & "," & strKeys(1) & "," & strKeys(2) & "," & strKeys(3) & "," & strKeyCode)
            End Select
        ElseIf intCode >= VAR_MO_START And intCode <= VAR_MO_END Then
            '/////////////////////////////////////////////////////
            '////////////////// 모음 //////////////////////////
            '/////////////////////////////////////////////////////
            Select Case intCount
                ' A vowel with no open syllable goes into slot 0 and is committed at once as a
                ' bare jamo by fnGetHangleWithInit. The return value is then emptied, since the
                ' vowel is already in strTempString.
                Case 0  ': 첫번째 키 입력
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGetHangleWithInit()
                    strTemp = ""
                ' Slot 0 holds a consonant here, because a vowel at count 0 is committed at once.
                ' The vowel completes an open syllable such as 가.
                Case 1  ': 두번째키 입력(초성조합)
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                Case 2  ': 중성조합
                    ' Two vowels that form a listed compound replace slot 1 with the compound
                    ' character, and intCount stays 2; for example, 고 plus ㅏ becomes 과.
                    If fnGetJung(strKeys(1), strKeyCode) > 0 Then
                        strKeys(intCount - 1) = fnGetCharMO(strKeys(1), strKeyCode)
                        strTemp = fnGethangle()
                    Else
                        ' A vowel that cannot combine commits the syllable and then commits itself
                        ' as a bare jamo through slot 0. So 고 plus ㅓ leaves 고ㅓ committed and
                        ' nothing open.
                        strTemp = fnGetHangleWithInit()
                        strKeys(intCount) = strKeyCode
                        strTemp = fnGetHangleWithInit()
                        strTemp = ""

                    End If
                ' A vowel after a single final takes that final as its initial. For ㅎㅏㄴ followed
                ' by ㅏ, ㄴ is cleared, 하 is committed and 나 is left open.
                Case 3
                    COM_BAK = strKeys(intCount - 1)
                    strKeys(intCount - 1) = Chr(0) '지워..
                    strTemp = fnGetHangleWithInit()
                    strKeys(intCount) = COM_BAK
                    intCount += 1
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                ' With two finals, only the second one moves. For ㄷㅏㄹㄱ followed by ㅏ, 달 is
                ' committed and 가 is left open.
                Case 4
                    JOOM_BAK = strKeys(intCount - 1)
                    strKeys(intCount - 1) = Chr(0) '지워..
                    strTemp = fnGetHangleWithInit()
                    strKeys(intCount) = JOOM_BAK
                    intCount += 1
                    strKeys(intCount) = strKeyCode
                    intCount += 1
                    strTemp = fnGethangle()
                Case Else
                    MsgBox("나올수 없는 경우:" & intCount & "/" & strKeys(0) & "," & strKeys(1) & "," & strKeys(2) & "," & strKeys(3) & "," & strKeyCode)
            End Select

        Else
            ''''''''''''''''''''''''''
            '' 백스페이스 처리 ''''''''''
            ''''''''''''''''''''''''''''
            If strKeyCode = "←" Then

                ' Backspace first removes the last filled slot of the open syllable; for example,
                ' ㅎㅏㄴ (intCount 3) becomes 하, and a lone initial becomes empty. A compound vowel
                ' made by combining is removed as one slot.
                If intCount > 0 Then
                    intCount -= 1
                    strKeys(intCount) = Chr(0)
                    strTemp = fnGethangle()
                Else
                    ' With nothing open, backspace removes the last committed character, if there
                    ' is one.
                    If strTempString.Length > 0 Then
                        strTempString = strTempString.Substring(0, strTempString.Length - 1)
                    End If
                    strKeys(0) = Chr(0)
                    strKeys(1) = Chr(0)
                    strKeys(2) = Chr(0)
                    strKeys(3) = Chr(0)
                End If
 
            Else
                '기본 키값에 대한 변환(스페이스바,백스페이스...)
                strTemp = fnGetHangleWithInit

                ' At this point the open syllable has been committed by fnGetHangleWithInit. The
                ' key then adds its own text: a space, a tab, nothing for enter, or its literal
                ' string for letters, digits and symbols.
                Select Case strKeyCode
                    Case "↔"
                        strTemp = " "
                    Case "↙"
                        strTemp = ""
                        ' Enter adds no text; listeners of evKeyEnter are told after the open
                        ' syllable has been committed.
                        RaiseEvent evKeyEnter(Me, New System.EventArgs())
                    Case "→"
                        strTemp = vbTab
                        Exit Select
                    Case Else
                        If strTemp = Nothing Then
                            strTemp = strKeyCode
                        Else
                            strTemp = strKeyCode
                        End If

                End Select
                ' The plain key's text is committed directly, and nothing stays open, so the
                ' caller gets an empty string.
                strTempString = strTempString & strTemp
                strTemp = ""
            End If

        End If
        ' Only the open syllable is returned; lblKey1_Click puts it after strTempString.
        Return strTemp
    End Function
    ''' <summary>
    ''' Commits the open syllable: its text is appended to strTempString and returned, and all four
    ''' slots and intCount are cleared. Every path that starts a new syllable calls it first.
    ''' </summary>
    Private Function fnGetHangleWithInit() As String
        Dim strTemp As String = ""
        Try
            strTemp = fnGethangle()
            strTempString = strTempString & strTemp
            intCount = 0
            strKeys(0) = Chr(0)
            strKeys(1) = Chr(0)
            strKeys(2) = Chr(0)
            strKeys(3) = Chr(0)

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol(Me.Text, ex)

        Finally

        End Try
        Return strTemp
    End Function

    ''' <summary>
    ''' Builds the display text for the slots. An initial with a vowel uses the Unicode formula
    ''' 44032 + (initial-1)*588 + (vowel-1)*28 + final. For ㅎ(19) ㅏ(1) ㄴ(4) this gives
    ''' 44032+10584+0+4 = 54620, which is 한; for ㄷ(4) ㅏ(1) ㄺ(9) it gives 45805, which is 닭. A lone
    ''' consonant or vowel in slot 0 is returned as is, and empty slots give an empty string.
    ''' </summary>
    Private Function fnGethangle() As String
        Dim strTemp As String = ""
        Try
            If fnGetCho(strKeys(0), Chr(0)) > 0 And fnGetJung(strKeys(1), Chr(0)) > 0 Then
                strTemp = Char.ConvertFromUtf32(((fnGetCho(strKeys(0), Chr(0)) - 1) * 588) + ((fnGetJung(strKeys(1), Chr(0)) - 1) * 28) + fnGetJong(strKeys(2), strKeys(3)) + 44032)
            ElseIf fnGetCho(strKeys(0), Chr(0)) > 0 Then
                strTemp = strKeys(0)
            ElseIf fnGetJung(strKeys(0), Chr(0)) > 0 Then
                strTemp = strKeys(0)
            Else
                strTemp = ""
            End If

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol(Me.Text, ex)


        Finally

        End Try
        Return strTemp
    End Function

    ''' <summary>
    ''' Index of a final consonant in Unicode syllable order: 0 when both arguments are empty, 1 to
    ''' 27 for a final given as one jamo or as a listed pair (ㄱ+ㄱ gives 2 for ㄲ, ㄹ+ㅎ gives 15 for
    ''' ㅀ), and -1 for anything else, such as ㄸ, ㅃ, ㅉ, vowels or unlisted pairs. At most one rule
    ''' matches a given pair.
    ''' </summary>
    Private Function fnGetJong(ByVal strChar1 As Char, ByVal strChar2 As Char) As Integer
        'ㄱ',ㄴ,ㄷ,ㅂㅅ,ㅁㅂㅅ,ㅂㅅ
        Dim Jong As integer = -1

        If strChar1 = Chr(0) And strChar2 = Chr(0) Then Jong = 0   '(0)
        If strChar1 = "" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 0   '(0)
        '< 2019년 1월 30일 2시 조정
        If strChar1 = "ㄱ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 1   '(ㄱ)
        If strChar1 = "ㄱ" And strChar2 = "ㄱ" Then Jong = 2   '(ㄲ)
        If strChar1 = "ㄲ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 2   '(ㄲ)
        If strChar1 = "ㄳ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 3   '(ㄳ)
        If strChar1 = "ㄱ" And strChar2 = "ㅅ" Then Jong = 3   '(4)(ㄳ)'♣-
        If strChar1 = "ㄴ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 4   '(ㄴ)
        If strChar1 = "ㄴ" And strChar2 = "ㅈ" Then Jong = 5   '(ㄵ)'♣-
        If strChar1 = "ㄵ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 5   '(ㄵ)
        If strChar1 = "ㄴ" And strChar2 = "ㅎ" Then Jong = 6   '(ㄶ)'♣-
        If strChar1 = "ㄶ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 6   '(ㄶ)'♣-
        If strChar1 = "ㄷ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 7   '(ㄷ)
        If strChar1 = "ㄹ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 8   '(ㄹ)
        If strChar1 = "ㄹ" And strChar2 = "ㄱ" Then Jong = 9   '(ㄺ)'♣-
        If strChar1 = "ㄺ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 9   '(ㄺ)
        If strChar1 = "ㄹ" And strChar2 = "ㅁ" Then Jong = 10  '(ㄻ)'♣-
        If strChar1 = "ㄻ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 10  '(ㄻ)'♣-
        If strChar1 = "ㄹ" And strChar2 = "ㅂ" Then Jong = 11  '(ㄼ)'♣-
        If strChar1 = "ㄼ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 11  '(ㄼ)
        If strChar1 = "ㄹ" And strChar2 = "ㅅ" Then Jong = 12  '(ㄽ)'♣-
        If strChar1 = "ㄽ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 12  '(ㄽ)
        If strChar1 = "ㄹ" And strChar2 = "ㅌ" Then Jong = 13  '(ㄾ)'♣-
        If strChar1 = "ㄾ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 13  '(ㄾ)
        If strChar1 = "ㄹ" And strChar2 = "ㅍ" Then Jong = 14  '(ㄿ)'♣-
        If strChar1 = "ㄿ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 14  '(ㄿ)
        If strChar1 = "ㄹ" And strChar2 = "ㅎ" Then Jong = 15  '(ㅀ)'♣-
        If strChar1 = "ㅀ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 15  '(ㅀ)
        If strChar1 = "ㅁ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 16  '(ㅁ)
        If strChar1 = "ㅂ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 17  '(ㅂ)
        If strChar1 = "ㅂ" And strChar2 = "ㅅ" Then Jong = 18  '(ㅄ)'♣-
        If strChar1 = "ㅄ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 18  '(ㅄ)
        If strChar1 = "ㅅ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 19  '(ㅅ)
        If strChar1 = "ㅅ" And strChar2 = "ㅅ" Then Jong = 20  '(ㅆ)'♣-
        If strChar1 = "ㅆ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 20  '(ㅆ)
        If strChar1 = "ㅇ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 21  '(ㅇ)
        If strChar1 = "ㅈ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 22  '(ㅈ)
        If strChar1 = "ㅊ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 23  '(ㅊ)
        If strChar1 = "ㅋ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 24  '(ㅋ)
        If strChar1 = "ㅌ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 25  '(ㅌ)
        If strChar1 = "ㅍ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 26  '(ㅍ)
        If strChar1 = "ㅎ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jong = 27  '(ㅎ)

        Return Jong
    End Function

    ''' <summary>
    ''' Index of a vowel in Unicode syllable order: 0 for two empty arguments, 1 to 21 for a single
    ''' vowel, or for the pairs ㅗ+ㅏ/ㅐ/ㅣ, ㅜ+ㅓ/ㅔ/ㅣ and ㅡ+ㅣ, which give the compound's index; -1 for
    ''' anything else, including consonants.
    ''' </summary>
    Private Function fnGetJung(ByVal strChar1 As Char, ByVal strChar2 As Char) As Integer
        Dim Jung As integer = -1

        If strChar1 = Chr(0) And strChar2 = Chr(0) Then Jung = 0
        If strChar1 = "" And strChar2 = "" Then Jung = 0
        'ㅏ',ㅐ,ㅑㅒ,ㅓ,ㅔ,ㅕ,ㅖ,ㅗ,ㅘ,ㅙ,ㅚ,ㅛㅜㅝ,ㅞ,ㅟ,ㅠ,ㅡㅢ,ㅣ
        '▶ 2019년 1월 29일 9시 조정
        If strChar1 = "ㅏ" And (strChar2 = "" Or strChar2 = Chr(0) Or strChar2 = Chr(0)) Then Jung = 1   '조합
        If strChar1 = "ㅐ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 2  '조합
        If strChar1 = "ㅑ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 3  '조합
        If strChar1 = "ㅒ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 4  '조합
        If strChar1 = "ㅓ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 5 ' 조합 문의
        If strChar1 = "ㅔ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 6 ' 조합 문의
        If strChar1 = "ㅕ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 7  '조합 문의
        If strChar1 = "ㅖ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 8  '조합 문의
        If strChar1 = "ㅗ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 9  '조합 문의
        If strChar1 = "ㅗ" And strChar2 = "ㅏ" Then Jung = 10  ' 조합 문의 ㅗㅏ = ㅘ = 9+1=10
        If strChar1 = "ㅘ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 10  '조합 문의
        If strChar1 = "ㅗ" And strChar2 = "ㅐ" Then Jung = 11 ' 조합 문의
        If strChar1 = "ㅙ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 11 ' 조합 문의
        If strChar1 = "ㅗ" And strChar2 = "ㅣ" Then Jung = 12 ' 조합 문의
        If strChar1 = "ㅚ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 12  '조합 문의
        If strChar1 = "ㅛ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 13 ' 조합 문의
        If strChar1 = "ㅜ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 14 ' 조합 문의
        If strChar1 = "ㅜ" And strChar2 = "ㅓ" Then Jung = 15 '조합 문의
        If strChar1 = "ㅝ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 15 ' 조합 문의
        If strChar1 = "ㅜ" And strChar2 = "ㅔ" Then Jung = 16 '조합 문의
        If strChar1 = "ㅞ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 16  '조합 문의
        If strChar1 = "ㅜ" And strChar2 = "ㅣ" Then Jung = 17 ' 조합 문의
        If strChar1 = "ㅟ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 17  '조합 문의
        If strChar1 = "ㅠ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 18 '조합 문의
        If strChar1 = "ㅡ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 19 '조합 문의
        If strChar1 = "ㅡ" And strChar2 = "ㅣ" Then Jung = 20  ' 조합 문의
        If strChar1 = "ㅢ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 20  '조합 문의
        If strChar1 = "ㅣ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Jung = 21 '조합 문의
        Return Jung
    End Function

    ''' <summary>
    ''' Index of an initial consonant in Unicode syllable order, 1 (ㄱ) to 19 (ㅎ); 0 when empty and
    ''' -1 for vowels and compound finals such as ㄳ. fnGethangle uses this to tell a consonant in
    ''' slot 0 from a vowel.
    ''' </summary>
    Private Function fnGetCho(ByVal strChar1 As Char, ByVal strChar2 As Char) As Integer
        Dim Cho As integer = -1

        If strChar1 = Chr(0) And strChar2 = Chr(0) Then Cho = 0
        If strChar1 = "" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 0

        If strChar1 = "ㄱ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 1
        If strChar1 = "ㄲ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 2
        If strChar1 = "ㄴ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 3
        If strChar1 = "ㄷ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 4
        If strChar1 = "ㄸ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 5
        If strChar1 = "ㄹ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 6
        If strChar1 = "ㅁ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 7
        If strChar1 = "ㅂ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 8
        If strChar1 = "ㅃ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 9
        If strChar1 = "ㅅ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 10
        If strChar1 = "ㅆ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 11
        If strChar1 = "ㅇ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 12
        If strChar1 = "ㅈ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 13
        If strChar1 = "ㅉ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 14
        If strChar1 = "ㅊ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 15
        If strChar1 = "ㅋ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 16
        If strChar1 = "ㅌ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 17
        If strChar1 = "ㅍ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 18
        If strChar1 = "ㅎ" And (strChar2 = "" Or strChar2 = Chr(0)) Then Cho = 19
        Return Cho
    End Function

    ' 아래 알파벳에서부터...
    Private Function fnGetCharJA(ByVal strChar1 As Char, ByVal strChar2 As Char) As Char '현재 커서파악하여.. 조합...................
        ' Maps a consonant, or a listed consonant pair, to a single jamo character, for example
        ' ㄹ+ㄱ to ㄺ or ㅅ+ㅅ to ㅆ. Inputs it does not list give Chr(0).
        Dim CharJa As Char = Chr(0)

        If strChar1 = Chr(0) And strChar2 = Chr(0) Then CharJa = Chr(0)
        If strChar1 = "" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = Chr(0)

        If strChar1 = "ㄱ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄱ"
        If strChar1 = "ㄱ" And strChar2 = "ㄱ" Then CharJa = "ㄲ"
        If strChar1 = "ㄲ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄲ"
        If strChar1 = "ㄳ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄳ"
        If strChar1 = "ㄱ" And strChar2 = "ㅅ" Then CharJa = "ㄳ" '♣
        If strChar1 = "ㄴ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄴ"
        If strChar1 = "ㄴ" And strChar2 = "ㅈ" Then CharJa = "ㄵ" '♣
        If strChar1 = "ㄵ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄵ"
        If strChar1 = "ㄴ" And strChar2 = "ㅎ" Then CharJa = "ㄶ" '♣
        If strChar1 = "ㄶ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄶ"
        If strChar1 = "ㄷ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄷ"
        If strChar1 = "ㄹ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄹ"
        If strChar1 = "ㄹ" And strChar2 = "ㄱ" Then CharJa = "ㄺ" '♣
        If strChar1 = "ㄺ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄺ"
        If strChar1 = "ㄹ" And strChar2 = "ㅁ" Then CharJa = "ㄻ" '♣
        If strChar1 = "ㄻ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄻ"
        If strChar1 = "ㄹ" And strChar2 = "ㅂ" Then CharJa = "ㄼ" '♣
        If strChar1 = "ㄼ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄼ"
        If strChar1 = "ㄹ" And strChar2 = "ㅅ" Then CharJa = "ㄽ" '♣
        If strChar1 = "ㄽ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄽ"
        If strChar1 = "ㄹ" And strChar2 = "ㅌ" Then CharJa = "ㄾ" '♣
        If strChar1 = "ㄾ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄾ"
        If strChar1 = "ㄹ" And strChar2 = "ㅍ" Then CharJa = "ㄿ" '♣
        If strChar1 = "ㄿ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㄿ"
        If strChar1 = "ㄹ" And strChar2 = "ㅎ" Then CharJa = "ㅀ" '♣
        If strChar1 = "ㅀ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅀ"
        If strChar1 = "ㅁ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅁ"
        If strChar1 = "ㅂ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅂ"
        If strChar1 = "ㅂ" And strChar2 = "ㅅ" Then CharJa = "ㅄ" '♣
        If strChar1 = "ㅄ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅄ"
        If strChar1 = "ㅅ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅅ"
        If strChar1 = "ㅅ" And strChar2 = "ㅅ" Then CharJa = "ㅆ" '♣
        If strChar1 = "ㅆ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅆ"
        If strChar1 = "ㅇ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅇ"
        If strChar1 = "ㅈ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅈ"
        If strChar1 = "ㅊ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅊ"
        If strChar1 = "ㅋ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅋ"
        If strChar1 = "ㅌ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅌ"
        If strChar1 = "ㅍ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅍ"
        If strChar1 = "ㅎ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharJa = "ㅎ"

        Return CharJa
    End Function

    ''' <summary>
    ''' Maps a vowel, or a listed vowel pair, to one jamo character, for example ㅜ+ㅓ to ㅝ. It
    ''' accepts the same pairs as fnGetJung, so the slot 1 replacement in fnConbineHangle only runs
    ''' on pairs this can build; other input gives Chr(0).
    ''' </summary>
    Private Function fnGetCharMO(ByVal strChar1 As Char, ByVal strChar2 As Char) As Char '현재 커서파악하여.. 조합...................
        Dim CharMo As Char = Chr(0)


        If strChar1 = Chr(0) And strChar2 = Chr(0) Then CharMo = Chr(0)
        If strChar1 = "ㅏ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅏ"
        If strChar1 = "ㅐ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅐ"
        If strChar1 = "ㅑ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅑ"
        If strChar1 = "ㅒ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅒ"
        If strChar1 = "ㅓ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅓ"
        If strChar1 = "ㅔ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅔ"
        If strChar1 = "ㅕ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅕ"
        If strChar1 = "ㅖ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅖ"
        If strChar1 = "ㅗ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅗ"
        If strChar1 = "ㅗ" And strChar2 = "ㅏ" Then CharMo = "ㅘ"
        If strChar1 = "ㅘ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅘ"
        If strChar1 = "ㅗ" And strChar2 = "ㅐ" Then CharMo = "ㅙ"
        If strChar1 = "ㅙ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅙ"
        If strChar1 = "ㅗ" And strChar2 = "ㅣ" Then CharMo = "ㅚ"
        If strChar1 = "ㅚ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅚ"
        If strChar1 = "ㅛ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅛ"
        If strChar1 = "ㅜ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅜ"
        If strChar1 = "ㅜ" And strChar2 = "ㅓ" Then CharMo = "ㅝ"
        If strChar1 = "ㅝ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅝ"
        If strChar1 = "ㅜ" And strChar2 = "ㅔ" Then CharMo = "ㅞ"
        If strChar1 = "ㅞ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅞ"
        If strChar1 = "ㅜ" And strChar2 = "ㅣ" Then CharMo = "ㅟ"
        If strChar1 = "ㅟ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅟ"
        If strChar1 = "ㅠ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅠ"
        If strChar1 = "ㅡ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅡ"
        If strChar1 = "ㅡ" And strChar2 = "ㅣ" Then CharMo = "ㅢ"
        If strChar1 = "ㅢ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅢ"
        If strChar1 = "ㅣ" And (strChar2 = "" Or strChar2 = Chr(0)) Then CharMo = "ㅣ"

        Return CharMo

    End Function

#End Region

#End Region

#Region "NControlKeyboard 속성"


    '상태값=입력가능상태,한글조합상태,입력완료
    Public Enum enKeyStatus
        Input = 1
        Complite = 2
        BackSpace = 3
    End Enum

    '문자열 리턴
    Public Property fnSetTextBox() As System.Windows.Forms.TextBox
        Get
            Return txtTarget
        End Get
        Set(ByVal Value As System.Windows.Forms.TextBox)
            ' Setting Nothing is ignored. Otherwise the open syllable is committed first, so no
            ' slots carry over to the new box. strTempString is then reloaded from the new box, so
            ' typing continues after its existing text.
            If Value Is Nothing = False Then
                fnGetHangleWithInit()

                txtTarget = Value

                strTempString = txtTarget.Text

            End If
        End Set
    End Property

    '키타입 설정 - 한글
    Public Property fnSetKeyTypeHangleTF() As Boolean
        Get
            Return blnHanTF
        End Get
        Set(ByVal Value As Boolean)
            ' Changes the language layer and relabels the keys, like the ▷ key, without committing
            ' an open syllable.
            blnHanTF = Value
            Call fnKeyboardKeyChange()
        End Set
    End Property

#End Region

#Region "NControlKeyboard 이벤트"

    ''' <summary>
    ''' Raised when the ↙ key is pressed, after any open syllable has been committed to
    ''' strTempString.
    ''' </summary>
    Public Event evKeyEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)

#End Region

End Class
