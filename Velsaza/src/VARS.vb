''' <summary>
''' Holds the program's shared state as public module fields that start at the defaults shown and
''' can be read or changed from any module. The fields cover list items, SMS records, print layout,
''' academy and login identity, call and attendance fields, permissions, and point rules. clsMyList
''' pairs display text with one or two code strings, so a list control shows the text while its
''' selected item is still the whole object. SMS_LIST records live in two fixed arrays. The
''' SMSINDEX_ fields hold slot numbers into those arrays.
''' </summary>
Module VARS

    ''' <summary>
    ''' Text and codes are plain strings with no checks, so empty values and duplicate items are
    ''' accepted as given.
    ''' </summary>
    Public Class clsMyList

        '앞으로 리스트에 들어갈 항목들을 클래스화 하여 사용하면, 리스트에 String이 아닌 객체 자체가 들어가기 때문에
        '리스트객체목록.SelectedItem을 통해 객체 자체를 참조할 수 있다.
        'strText : 텍스트, strCode : 사용자 선택시 return 될 실제 값
        Private strText As String, strCode As String, strCode2 As String
        ''' <summary>
        ''' Sets all three fields to empty strings, so every property returns "" rather than
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            Me.strText = ""
            Me.strCode = ""
            Me.strCode2 = ""
        End Sub
        ''' <summary>
        ''' Leaves strCode2 unset, so CodeData2 returns Nothing for items built this way, while the
        ''' other constructors give "" or the passed value.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ID As String)
            Me.strText = Name
            Me.strCode = ID
        End Sub
        Public Sub New(ByVal Name As String, ByVal ID As String, ByVal ID2 As String)
            Me.strText = Name
            Me.strCode = ID
            Me.strCode2 = ID2
        End Sub
        Public Property TextData() As String
            Get
                Return strText
            End Get
            Set(ByVal Value As String)
                strText = Value
            End Set
        End Property
        Public Property CodeData() As String
            Get
                Return strCode
            End Get

            Set(ByVal Value As String)
                strCode = Value
            End Set
        End Property
        Public Property CodeData2() As String
            Get
                Return strCode2
            End Get

            Set(ByVal Value As String)
                strCode2 = Value
            End Set
        End Property
        ''' <summary>
        ''' List controls call ToString to draw each item, so the text shown for an item is its
        ''' TextData.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return strText
        End Function
    End Class


    ''' <summary>
    ''' A value type: copying an array element into a local copies its fields, so changes made to
    ''' the local do not reach the array.
    ''' </summary>
    Public Structure SMS_LIST
        Public SMSSendDiv As String

        Public SMSUserOrNot As Boolean
        Public SMSSendTimeOpt As Short
        Public SMSReceiveNumber As Short
        Public SMSSendText As String
        Public SMSSenderNumber As String
    End Structure

    Public Const SMS_MAX_LIMIT As Short = 30
    ''' <summary>
    ''' A VB array declared with upper bound 30 has 31 elements, indices 0 through 30, each starting
    ''' with Nothing strings, False and 0.
    ''' </summary>
    Public SMS(SMS_MAX_LIMIT) As SMS_LIST
    ''' <summary>
    ''' Same shape as SMS: 31 elements, indices 0 to 30.
    ''' </summary>
    Public SMS_USER(SMS_MAX_LIMIT) As SMS_LIST
    ''' <summary>
    ''' Every SMSINDEX_ value starts at 0, so until one is assigned they all name the first slot.
    ''' For example, SMS(SMSINDEX_HOME) and SMS(SMSINDEX_BUS) are then the same record.
    ''' </summary>
    Public SMSINDEX_ATTEND As Short = 0
    Public SMSINDEX_DELAY As Short = 0
    Public SMSINDEX_HOME As Short = 0
    Public SMSINDEX_EARLY As Short = 0
    Public SMSINDEX_NOATTEND As Short = 0
    Public SMSINDEX_END As Short = 0
    Public SMSINDEX_SAFETY As Short = 0
    Public SMSINDEX_PAYMENT As Short = 0
    Public SMSINDEX_CASHTAX As Short = 0
    Public SMSINDEX_MEMBERADD As Short = 0
    Public SMSINDEX_SUBJECTADD As Short = 0
    Public SMSINDEX_SUBJECTEND As Short = 0
    Public SMSINDEX_SUPLESSON As Short = 0
    Public SMSINDEX_HOMEWORK As Short = 0
    Public SMSINDEX_BOOK As Short = 0
    Public SMSINDEX_BIRTHDAY As Short = 0
    Public SMSINDEX_HOLIDAY As Short = 0
    Public SMSINDEX_PAYDATE As Short = 0
    Public SMSINDEX_PAYDATEBEFORE3 As Short = 0
    Public SMSINDEX_PAYDATEBEFORE5 As Short = 0
    Public SMSINDEX_PAYDATE3 As Short = 0
    Public SMSINDEX_PAYDATE5 As Short = 0
    Public SMSINDEX_POINTADD As Short = 0
    Public SMSINDEX_SCOREADD As Short = 0
    Public SMSINDEX_BUS As Short = 0
    Public SMSINDEX_USER_ATTEND As Short = 0
    Public SMSINDEX_USER_HOME As Short = 0
    Public SMSINDEX_USER_BIRTHDAY As Short = 0

    '%%%%%%%%%%%%%%%%% 출력 관련 변수들 %%%%%%%%%%%%%%%%%%%%%%
    Public PRINT_LANG As String = "Kor"
    ''' <summary>
    ''' Each margin or horizon flag is paired with left and top offsets that start at 0.
    ''' </summary>
    Public PRINT_MARGIN As Boolean = False
    Public PRINT_MARGIN_LEFT As Integer = 0
    Public PRINT_MARGIN_TOP As Integer = 0
    Public PRINT_HORIZON As Boolean = False
    Public PRINT_HORIZON_LEFT As Integer = 0
    Public PRINT_HORIZON_TOP As Integer = 0
    Public PRINT_OR_NOT_DATE As Boolean = True
    Public PRINT_OR_NOT_ACANAME As Boolean = True
    ''' <summary>
    ''' Fonts, brushes and pens are created once when the module starts and are shared by all users.
    ''' Disposing one anywhere makes later drawing with it fail. If a named typeface is not
    ''' installed, GDI+ substitutes another font.
    ''' </summary>
    Public PRINT_TITLE_FONT As New Font("바탕체", 18)
    Public PRINT_TABLE_TITLE_FONT As New Font("바탕체", 11)
    Public PRINT_TABLE_SUBTITLE_FONT As New Font("바탕체", 10)
    Public PRINT_TABLE_CONTENTS_FONT As New Font("돋움체", 10)
    Public PRINT_FOOTER_FONT As New Font("돋움체", 7)
    Public BRUSH_TABLE_TITLE As New System.Drawing.SolidBrush(Color.White)
    Public BRUSH_TABLE_SUBTITLE As New System.Drawing.SolidBrush(Color.White)
    ''' <summary>
    ''' Widths are in the page unit of whatever Graphics draws with the pen, and the outline is four
    ''' times as wide as the inner lines.
    ''' </summary>
    Public PEN_TABLE_OUTLINE As New System.Drawing.Pen(Color.Black, 0.4)
    Public PEN_TABLE_INLINE As New System.Drawing.Pen(Color.Black, 0.1)
    ''' <summary>
    ''' The logo and receipt images stay Nothing until assigned, so drawing code must allow for a
    ''' missing image.
    ''' </summary>
    Public PRINT_LOGO_S As System.Drawing.Image
    Public PRINT_LOGO_L As System.Drawing.Image
    Public PRINT_RECEIPT_LOGO_IMAGE As Image
    Public PRINT_RECEIPT_DOJANG_IMAGE As Image
    Public PRINT_RECEIPT_MENT As String = ""
    Public PRINT_RECEIPT_DIV1 As Boolean = True
    Public PRINT_RECEIPT_DIV2 As Boolean = True
    Public PRINT_RECEIPT_DIV3 As Boolean = True


    Public VAR_DEF_ProgramCode As String = "VELSAZA2007"
    Public PROGRAM_TITLE As String = "유비쿼터스 학원 관리 - elvetia"
    Public PROGRAM_SKIN As String = ""

    Public ACADEMY_NAME As String = "에듀그램학원"
    Public ACADEMY_CODE As String = "VelsazaGuest"
    ''' <summary>
    ''' The one-letter string literal is converted to a Char.
    ''' </summary>
    Public ACADEMY_STATUS As Char = "A"
    Public ACADEMY_VERSION As String = "elvetia"
    Public ACADEMY_HOMEPAGE As String = ""
    Public ACADEMY_TEL As String = ""

    Public ONLINE_COMM_TF As Boolean = True
    Public AUTO_BANK_ERROR As Boolean = False
    Public TIME_SINK_TF As Boolean = True
    Public ATTEND_CHECK As Boolean = True
    Public DO_NOT_AUTH_CARD As Boolean = False
    Public TMONEY_CARD As Boolean = False
    Public FINGER_PRINT As Boolean = False
    Public FINGER_PRINT_SEQURITYLEVEL As Integer = 5
    Public FINGER_PRINT_CENTERFIND_TF As Boolean = True

    Public IS_NEW_USER As Boolean = False

    Public IS_START_LAST As Boolean = True
    Public IS_START_MEMBER As Boolean = True
    Public IS_START_OVERCOME As Boolean = True
    Public IS_START_TABLE As Boolean = True
    Public IS_START_JOBLOG As Boolean = True
    Public IS_START_BOARD As Boolean = True
    Public IS_START_SCHEDULE As Boolean = True
    Public IS_AUTO_SMS_PC As Boolean = False
    Public IS_AUTO_SMS_EFFECT As Boolean = True
    Public IS_BACKGROUND_VIEW As Boolean = True
    Public BACKGROUND_FILENAME As String = ""

    Public IS_AUTO_BANKING As Boolean = False
    Public IS_MEMBERSUM_HIDDEN As Boolean = False
    Public IS_CMS As Boolean = False
    Public IS_LOCK_WINDOW As Boolean = False
    Public IS_AUTO_LOGOUT As Boolean = False
    ''' <summary>
    ''' Both values are Short, with a default limit of 10 and a current value starting at 0.
    ''' </summary>
    Public LOCK_LIMIT_MINUTES As Short = 10
    Public LOCK_CURRENT_MINUTES As Short = 0

    Public DEFAULT_AREA As String = ""
    Public DEFAULT_AREA_CODE As String = ""
    Public DEFAULT_ZIP_CODE As String = ""
    Public DISCOUNT_BUTTON_1 As Integer = 10
    Public DISCOUNT_BUTTON_2 As Integer = 10000
    Public DISCOUNT_CUT_1 As Boolean = False
    Public DISCOUNT_CUT_2 As Boolean = False

    Public ADMIN_ID As String = "GUEST"

    ''' <summary>
    ''' Login identity starts with guest defaults.
    ''' </summary>
    Public LOGIN_USER_ID As String = "GUEST"
    Public LOGIN_USER_PWD As String = "GUEST"
    Public LOGIN_USER_NAME As String = "손님"

    Public DACOM_ID As String = ""
    Public ACA_PD_NAME As String = ""

    ''' <summary>
    ''' With no initializer, these Date fields start at the default Date value.
    ''' </summary>
    Public LOGIN_USER_IN As Date
    Public LOGIN_USER_OUT As Date

    Public LOGIN_USER_IN_CHECK As Boolean = False
    Public LOGIN_USER_OUT_CHECK As Boolean = False

    Public CHECK_PWD_STATIC As Boolean = False
    Public CHECK_PWD_TOOL As Boolean = False

    Public ETC_TITLE1 As String = ""
    Public ETC_TITLE2 As String = ""
    Public ETC_TITLE3 As String = ""

    Public ETC_JUMIN_VIEW As Boolean = False
    Public ETC_PAYMENT_MONTHDIV As Short = 0
    Public ETC_PHOTO_VIEW As Short = 0

    Public IS_CID As Integer = 0
    Public AUTO_SERVER_IP_TF As Boolean = False
    Public KEYPHONE_OUTLINE_NUM As String = ""
    Public SERVER_IP As String = "127.0.0.1"
    Public SERVER_SOCKET_OPEN As Boolean = False
    Public NEW_CALL As Boolean = False
    ''' <summary>
    ''' New String(3) sets the upper bound to 3, giving four elements. The initializer must list
    ''' exactly four values, and using index 4 throws IndexOutOfRangeException.
    ''' </summary>
    Public NEW_CALL_NUMBER As String() = New String(3) {"", "", "", ""}
    Public NEW_ATT As Boolean = False
    ''' <summary>
    ''' An upper bound of 4 gives five elements, indices 0 through 4.
    ''' </summary>
    Public NEW_ATT_NUMBER As String() = New String(4) {"", "", "", "", ""}
    Public NEW_CALL_STUDENT As Boolean = True
    Public NEW_CALL_UNKNOWN As Boolean = True
    Public NEW_CALL_ADD As Integer = 0
    Public NEW_ATT_STUDENT As Short = 1
    Public NEW_CALL_RECEIVER As String = ""

    Public VAR_IS_ALLSUBJECT As Boolean = False
    ''' <summary>
    ''' The level starts at 0, and every PERMIT_ flag below starts False.
    ''' </summary>
    Public PERMIT_LEVEL As Integer = 0

    Public PERMIT_SMS As Boolean = False
    Public PERMIT_EMAIL As Boolean = False
    Public PERMIT_EXCEL As Boolean = False
    Public PERMIT_PRINT As Boolean = False
    Public PERMIT_ATTEND As Boolean = False
    Public PERMIT_MEMBERMEMO As Boolean = False
    Public PERMIT_SUBJECTMODIFY As Boolean = False
    Public PERMIT_MEMBERPAY As Boolean = False
    Public PERMIT_PAYMENT As Boolean = False
    Public PERMIT_PAYMODIFY As Boolean = False
    Public PERMIT_OVERMEMBER As Boolean = False

    Public IS_ADMIN_USER As Boolean = False
    Public IS_GUEST_USER As Boolean = False

    Public IS_SCORE As Boolean = False
    Public IS_PAYMENT As Boolean = False
    Public IS_SCORE_100 As Boolean = False
    Public IS_SCORE_90 As Boolean = False
    Public IS_SCORE_80 As Boolean = False
    Public IS_SCORE_70 As Boolean = False
    Public IS_SCORE_60 As Boolean = False
    ''' <summary>
    ''' The score points are Integer, while the pay points below are Short.
    ''' </summary>
    Public POINT_SCORE_100 As Integer = 0
    Public POINT_SCORE_90 As Integer = 0
    Public POINT_SCORE_80 As Integer = 0
    Public POINT_SCORE_70 As Integer = 0
    Public POINT_SCORE_60 As Integer = 0

    ''' <summary>
    ''' Each pay kind repeats the same four fields: an IS_ flag, a POINT_ value, a POINT_..._CARD
    ''' value and a PERCENT_ flag.
    ''' </summary>
    Public IS_PAY As Boolean = False
    ''' <summary>
    ''' A Short holds -32768 to 32767, and assigning a larger value raises OverflowException.
    ''' </summary>
    Public POINT_PAY As Short = 0
    Public POINT_PAY_CARD As Short = 0
    Public PERCENT_PAY As Boolean = False
    Public IS_PAY_BOOK As Boolean = False
    Public POINT_PAY_BOOK As Short = 0
    Public POINT_PAY_BOOK_CARD As Short = 0
    Public PERCENT_PAY_BOOK As Boolean = False
    Public IS_PAY_TOOL As Boolean = False
    Public POINT_PAY_TOOL As Short = 0
    Public POINT_PAY_TOOL_CARD As Short = 0
    Public PERCENT_PAY_TOOL As Boolean = False
    Public IS_PAY_EXAM As Boolean = False
    Public POINT_PAY_EXAM As Short = 0
    Public POINT_PAY_EXAM_CARD As Short = 0
    Public PERCENT_PAY_EXAM As Boolean = False
    Public IS_PAY_ETC As Boolean = False
    Public POINT_PAY_ETC As Short = 0
    Public POINT_PAY_ETC_CARD As Short = 0
    Public PERCENT_PAY_ETC As Boolean = False

End Module
