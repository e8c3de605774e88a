''' <summary>
''' Holds program-wide settings and session state as public module fields and constants, so any form
''' can read or change them directly without passing them along. Nothing here runs code: fields with
''' initializers start at those values, the rest start at their type's default, and the two arrays
''' of the Sms_List structure hold the SMS rule entries.
''' </summary>
Module VARS

    ''' <summary>
    ''' As a compile-time constant, this title does not follow later changes to ACADEMY_NAME, which
    ''' is an ordinary field.
    ''' </summary>
    Public Const PROGRAM_TITLE As String = "유비쿼터스 출결 관리 솔루션 - elvetia"

    Public ACADEMY_NAME As String = "elvetia"
    Public ACADEMY_CODE As String = "VelsazaGuest"
    Public ACADEMY_STATUS As String

    ''' <summary>
    ''' The session starts with a guest identity, but IS_GUEST_USER starts False, so the flag and
    ''' the ID are not tied together here.
    ''' </summary>
    Public LOGIN_USER_ID As String = "GUEST"
    Public LOGIN_USER_NAME As String = "손님"
    Public LOGIN_USER_PWD As String = ""
    Public IS_GUEST_USER As Boolean = False

    Public DefaultArea As String
    Public AttendText As String
    Public HomeText As String
    Public DelayText As String
    Public BirthText As String
    Public PayText As String

    ' -- 경과 되는 시간 체크 여부 ( ENTER or ESC 키 ) -- 
    Public TIME_SINK_TF As Boolean = True

    Public CID_SEND As Boolean = False

    Public NEW_ATT As Boolean = False
    Public NEW_ATT_STUDENT As Boolean = True
    ''' <summary>
    ''' Seven elements, indexes 0 through 6, each starting as an empty string.
    ''' </summary>
    Public NEW_ATT_NUMBER() As String = {"", "", "", "", "", "", ""}

    Public FINGER_PRINT_SEQURITYLEVEL As Integer = 5
    Public FINGER_PRINT_CENTERFIND_TF As Boolean = True

    Public HomeClock As Short = 4
    Public HomeTime As Short

    Public AttendFile As String = ""
    Public DelayFile As String = ""
    Public HomeFile As String = ""
    Public EarlyFile As String = ""
    Public UnRegCardFile As String = ""
    Public ReCheckFile As String = ""
    Public DupliCheckFile As String = ""

    Public IsEffect As Boolean = True
    Public IsEffectUncollect As Boolean = False
    Public IsAlwaysSMS As Boolean = False
    Public IsUncollectSMS As Boolean = False
    Public IsCheckPWD As Boolean = False

    Public IsViewCardNumber As Boolean = False
    Public IsAlertWindowStatus As Boolean = True
    Public IsCheckAutoEnter As Boolean = True
    Public IsCheckConfirm As Boolean = False


    Public IS_VIEW_CLASS As Boolean = True
    Public IS_VIEW_POINT As Boolean = True
    Public IS_VIEW_UNCOLLECT As Boolean = False
    Public IS_ABSOLUTE_POSITION As Boolean = False
    Public IS_RESOLUTION As Integer = 0
    Public IS_ATTEND_WEEK_CHECK As Boolean = False
    Public AUTO_BUTTON_VISIBLE_TF As Boolean = False        ' -- atticenter(출석부) 버튼 노출 여부 --

#Region "-- No More Used  --"
    Public AttendReaderType1 As Short = 0
    Public AttendReaderPort1 As Short = 0
    Public AttendReaderType2 As Short = 0
    Public AttendReaderPort2 As Short = 0
    Public AttendReaderUseTF3 As Boolean = False
#End Region

    ''' <summary>
    ''' One SMS rule per entry: its kind, whether it is enabled, two integer timing values, the
    ''' message text and the sender. As a structure it is copied on assignment, so editing a copy
    ''' taken out of Sms does not change the array element.
    ''' </summary>
    Public Structure Sms_List

        Dim smsdiv As String
        Dim isuse As Boolean
        Dim sendtime As Integer
        Dim sendreceive As Integer
        Dim sendtext As String
        Dim sender As String

    End Structure

    ''' <summary>
    ''' Declaring (30) in VB gives 31 elements, indexes 0 through 30, so both arrays hold one more
    ''' entry than SMS_MAX_LIMIT. A loop from 0 to SMS_MAX_LIMIT inclusive stays in bounds.
    ''' </summary>
    Public Sms(30) As Sms_List
    Public SMS_USER(30) As Sms_List

    ''' <summary>
    ''' This is the highest valid array index, not the element count.
    ''' </summary>
    Public Const SMS_MAX_LIMIT As Short = 30

    Public SmsTimeCheck As Boolean = False
    Public TimeBefore As Integer = 14
    Public TimeAfter As Integer = 22

    Public AttendRuleTimeCheck As Boolean = False
    Public HomeRuleTimeCheck As Boolean = False
    Public AttendRuleTime As Integer = 5
    Public HomeRuleTime As Integer = 5

    ' 출석,지각,결석등..
    Public SmsIndex_Attend As Short = 0
    Public SmsIndex_Delay As Short = 0
    Public SmsIndex_Home As Short = 0
    Public SmsIndex_Early As Short = 0
    Public SmsIndex_Bus As Short = 0  '버스SMS 

    ' 사용자출석 설정번호
    Public SMSINDEX_USER_ATTEND As Short = 0
    Public SMSINDEX_USER_HOME As Short = 0
    Public SMSINDEX_USER_BIRTHDAY As Short = 0

    ' 출석, 지각, 귀가에 따른 포인트
    Public Point_Attend As Integer = 0
    Public Point_Home As Integer = 0
    Public Point_Delay As Integer = 0
    Public Point_Early As Integer = 0
    Public IsReservePoint As Boolean = False

    ' 학원 SKIN
    Public AcaSkin As Boolean
    Public AcaSkinFile As String

    ' 종료시
    Public AcaMind As String
    Public Notice1 As String
    Public Notice2 As String

    ' 화면 가요
    Public RandomSkin As Boolean
    Public RandomSkinDelay As Integer

    ' 출석 창
    Public SkinsName As String
    Public SkinsFile As String
    Public SkinsTitleColor As String
    Public SkinsTitleFont As String
    Public SkinsNameColor As String
    Public SkinsNameFont As String
    Public SkinsViewPhoto As Boolean = True
    Public SkinsViewLevel As Boolean = True
    Public SkinsFontSize As Integer = 3

    Public IsSubjectDay As Boolean = True

    ' 출입 설정
    Public Const CHECK_MEMBER As Integer = 10
    Public Const CHECK_USER As Integer = 20
    Public Const CHECK_ERROR As Integer = -1

    ''' <summary>
    ''' Each input method has its own value from 0 to 3, so a Select Case on one of them picks
    ''' exactly one branch.
    ''' </summary>
    Public Const HOWTO_RFCARD As Integer = 0
    Public Const HOWTO_KEYBOARD As Integer = 1
    Public Const HOWTO_BYSEARCH As Integer = 2
    Public Const HOWTO_FINGER As Integer = 3

    Public KeyType As Short = 1
    Public KeyboardPointTF As Boolean = False

End Module
