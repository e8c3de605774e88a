' Declares the fields of the main MDI form: menu items, picture-box icons, status-bar panels, a
' panel of SMS controls with a list view, a timer, a file dialog, three image lists, and a DataSet
' with one DataTable and nine DataColumn fields. It also keeps two string fields, a panel and
' target-height pair, a thread field, and a Windows API declaration for ending the user session
' with its flag constants. Every control field is declared WithEvents, so Handles clauses follow
' whichever object is currently stored in the field. Reference fields hold Nothing until something
' assigns them, and Integer fields start at 0.
Imports Microsoft.Win32
Imports System.Threading


Partial Public Class frmMainMDI
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에 의해 생성됨 "
    ''' <summary>
    ''' Typed as IContainer, so components added to it can be disposed together by disposing this
    ''' one container.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents binds any Handles clause to whichever MenuItem is stored here; assigning a new
    ''' object moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents mnuScoreInput As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScoreManage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScoreRank As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Numbered names such as this one carry no meaning of their own; the code only shows the type,
    ''' so their role comes from how the item is used, not from the number.
    ''' </summary>
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaMember As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaMemberRate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaPoint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaSms As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMSta As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Icon fields are PictureBox controls, not buttons, so any click behaviour has to come from
    ''' handling the PictureBox Click event through WithEvents.
    ''' </summary>
    Friend WithEvents iconMenuAttend As System.Windows.Forms.PictureBox
    Friend WithEvents mnuStaMonthly As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberInfo2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSchedule As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLicenseManager As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookManager As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEducard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMailList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTodayTotal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAcaHP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOverMember As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEducardRegister As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' StatusBarPanel objects only show text inside a StatusBar; a panel field that is never added
    ''' to a bar's Panels collection displays nothing.
    ''' </summary>
    Friend WithEvents StatusBarPanel6 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents iconMenuSchedule As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuMemInfo2 As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuScoreManager As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuLogOff As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuConfig As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuMemInfo1 As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuSMSList As System.Windows.Forms.PictureBox
    Friend WithEvents iconMenuExit As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPhoneBook As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPhoneCIDList As System.Windows.Forms.MenuItem
    Friend WithEvents iconMenuCID As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The name follows a different pattern from the numbered panels, but its declared type is the
    ''' same StatusBarPanel.
    ''' </summary>
    Friend WithEvents sbpHelp As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuToolSubjectMove As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolGradeMove As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPermission As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaMonthlyB As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberTable As System.Windows.Forms.MenuItem
    Friend WithEvents iconMenuTable As System.Windows.Forms.PictureBox
    Friend WithEvents mnuSmsDeny As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolTimetableMove As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUserAttend As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCounselManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceBill As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSubjectPlan As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberInfo3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHomeschool As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookSellManager As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTimetable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTimetablePrivate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaIncome As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaMemberRate3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMStaMemberRate2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPointSearch As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers may touch the form's
    ''' controls directly; it starts disabled until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents TimerCID As System.Windows.Forms.Timer
    Friend WithEvents mnuBox0 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBizLog As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSupLesson As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHomework As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReportData As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Five generically numbered PictureBox fields sit next to one another here, with the same
    ''' declaration as the named icons.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents iconCounselManager As System.Windows.Forms.PictureBox
    Friend WithEvents mnuLock As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaTimeAttend As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegreasonList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaAttendPay As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDMList As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An OpenFileDialog returns a chosen path only after ShowDialog returns DialogResult.OK; on
    ''' Cancel, FileName keeps its earlier value.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuHiddenLine As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberIDManager As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The fields from this panel through lvFastSMS and txtPhoneNumber are declared as one group of
    ''' SMS controls: a combo box, two radio buttons, message and phone text boxes, a send button
    ''' and a list view.
    ''' </summary>
    Friend WithEvents pnlFastSMS As System.Windows.Forms.Panel
    Friend WithEvents cboMemberDiv As System.Windows.Forms.ComboBox
    Friend WithEvents rdoMember1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMember2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnSendSMS As System.Windows.Forms.Button
    Friend WithEvents mnuIsSMS As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A ListView shows its four ColumnHeader fields only in Details view and only after they are
    ''' added to its Columns collection; item subitems then line up with them in order.
    ''' </summary>
    Friend WithEvents lvFastSMS As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents mnuBookButManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLevelManager As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Typed as a TextBox rather than a Label, so the length it shows is held as text and stays
    ''' editable unless ReadOnly is set.
    ''' </summary>
    Friend WithEvents txtSmsLength As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuScoreSchoolManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmsRechargeList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpdateInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMemberAlbum As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' DataSet1 and dtSchedule are data objects rather than controls, declared WithEvents so table
    ''' events such as RowChanged can be handled like control events.
    ''' </summary>
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents dtSchedule As System.Data.DataTable
    ''' <summary>
    ''' The nine DataColumn fields have no names or types in this declaration; both come from
    ''' whatever the column objects are given before being added to a table's Columns.
    ''' </summary>
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents mnuScorePersonal As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSmsListSend As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents iconMenuSMSListSend As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Button1 is a plain Button whose Click event can be handled through WithEvents like the other
    ''' controls.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents StatusBarPanel5 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents mnuMobileAddressBook As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrizeManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaArea As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExitReserve As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Three ImageList fields: imgMenu, imgPanUpDown and imgArrow; an ImageList hands out images by
    ''' index or key, so each index a caller uses must exist in the list or an exception is raised.
    ''' </summary>
    Friend WithEvents imgMenu As System.Windows.Forms.ImageList
    Friend WithEvents mnuToolbar1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolbar2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolbar3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStaSchool As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAdverManager As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTalnemexBlog As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Two information panels, one for the date and one for the schedule, declared next to the
    ''' today label, the lvToday list and the refresh label.
    ''' </summary>
    Friend WithEvents pnlInfoDate As System.Windows.Forms.Panel
    Friend WithEvents pnlInfoSchedule As System.Windows.Forms.Panel
    Friend WithEvents imgPanUpDown As System.Windows.Forms.ImageList
    Friend WithEvents lblInfoToday As System.Windows.Forms.Label
    Friend WithEvents lvToday As System.Windows.Forms.ListView
    ''' <summary>
    ''' The refresh icon is a Label, not a PictureBox, and it can show an image from an ImageList
    ''' through its ImageList and ImageIndex properties.
    ''' </summary>
    Friend WithEvents iconRefresh As System.Windows.Forms.Label
    Friend WithEvents imgArrow As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader

#End Region


    ''' <summary>
    ''' Both strings start as Nothing, so string code that calls methods on them before assignment
    ''' throws NullReferenceException, while the &amp; operator treats Nothing as an empty string.
    ''' </summary>
    Dim _buffer As String
    Dim _TelNumber As String  '최근 메시지 발송번호

    '스케쥴 업데이트 여부

    '가정학습 답변 여부

    '학습상담 답변 여부

    '프로그램 자동종료 알림


    Private Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer

    ''' <summary>
    ''' Flag values for ExitWindowsEx, whose uFlags parameter takes them combined with Or:
    ''' EWX_SHUTDOWN Or EWX_FORCE gives 1 Or 4 = 5. LOGOFF is 0, so Or-ing it in changes nothing,
    ''' and a log-off is asked for simply by leaving out the shutdown, reboot and power-off bits.
    ''' The S suffix makes each literal a Short, which widens to Integer without loss when passed.
    ''' </summary>
    Const EWX_LOGOFF = &H0S
    Const EWX_SHUTDOWN = &H1S
    Const EWX_REBOOT = &H2S
    Const EWX_FORCE = &H4S
    Const EWX_POWEROFF = &H8S

    '문자메시지 길이체크 및 분리전송

    'Folding 유무


    'Folding시 높이 지정
    'Default 값은 버튼 클릭하여 Folding할 때 이전 높이 기억용
    'Move 값은 Splitter로 길이 조절시


    'Folding동작 제한
    ''' <summary>
    ''' This holds a Panel object, not a String. It is Nothing until assigned, so reading its
    ''' members before then throws NullReferenceException.
    ''' </summary>
    Dim NowPnlName As Panel
    ''' <summary>
    ''' Starts at 0 and, like Control.Height, is an Integer, so any target height kept here is a
    ''' whole number of pixels.
    ''' </summary>
    Dim NowTargetHeight As Integer

    '기타 전역변수 지정
    Dim gt As Thread



End Class
