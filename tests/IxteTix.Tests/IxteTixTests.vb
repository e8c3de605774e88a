Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports IxteTix

' IxteTix's jobs through its own code, against the demo academy (DemoAcademy) that scripts/services.sh loads
' and serves through the SQL Server stand-in. Each test adds its own students (codes 2901-2902; 2903 in the
' no-credit test's academy) and removes them, their attendance rows and their queued SMS afterwards. IxteTix's modules are Friend: they are reached
' by reflection, as the program's own forms reach them.
Public Class IxteTixTests
    Implements IDisposable

    Private Shared ReadOnly Kiosk As [Assembly] = GetType(frmAttendCheck2).Assembly
    Private Const Keyboard As Integer = 1 ' VARS.HOWTO_KEYBOARD: a number typed at the kiosk
    Private ReadOnly FingerDir As String = Path.Combine(Path.GetTempPath(), "IxteTix.Tests." & Guid.NewGuid().ToString("N"))

    Private Shared Function Field(ByVal moduleName As String, ByVal name As String) As FieldInfo
        Return Kiosk.GetType("IxteTix." & moduleName).GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
    End Function

    Private Shared Function Invoke(ByVal moduleName As String, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return Kiosk.GetType("IxteTix." & moduleName).GetMethod(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, args)
    End Function

    Private Shared Sub Run(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Private Shared Function Sql(ByVal text As String) As Object
        Using cn As New SqlConnection(CStr(Invoke("DBCONN", "ConnectionString")))
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    Public Sub New()
        Field("VARS", "ACADEMY_CODE").SetValue(Nothing, "DemoAcademy")
        Field("DBCONN", "dbconnName").SetValue(Nothing, "DemoAcademy")
        Field("VARS", "LOGIN_USER_ID").SetValue(Nothing, "teacher1")
        Field("VARS", "KeyType").SetValue(Nothing, 0S)
        Field("VARS", "HomeTime").SetValue(Nothing, 30S)
        ' The attendance day starts an hour or two ago, so a check moved 40 minutes back is today's at any hour.
        Field("VARS", "HomeClock").SetValue(Nothing, CShort(Now.AddHours(-1).Hour))
        ' What Sub Main reads from the registry before the login, with its defaults.
        For Each setting As String() In {New String() {"SkinsTitleColor", "black"}, New String() {"SkinsNameColor", "black"},
                                          New String() {"SkinsTitleFont", "돋움"}, New String() {"SkinsNameFont", "돋움"},
                                          New String() {"SkinsName", "스마트출결 기본스킨"}, New String() {"SkinsFile", "esk_default.jpg"},
                                          New String() {"AttendText", "안녕!"}, New String() {"HomeText", "안녕히!"},
                                          New String() {"DelayText", "지각!"}, New String() {"BirthText", "생일!"}}
            Field("VARS", setting(0)).SetValue(Nothing, setting(1))
        Next
        ' What the login reads: the CID manager on this machine.
        Field("MAIN", "SERVER_IP").SetValue(Nothing, "127.0.0.1")
        Dispose()
        Sql("INSERT INTO Member(Code, Name, Status, Jumin, Mobile1, Mobile2) VALUES " &
            "(2901, '시험학생', '정상', '000101-3990001', '010-8888-0001', '010-9999-0001'), " &
            "(2902, '지문학생', '정상', '000102-4990002', '010-8888-0002', '010-9999-0002')")
        ' The SMS templates, as the login loads them.
        Run(New frmLogin, "UpdateLog")
        ' SMS credit is paid for: the tests give the demo academy their own, and Dispose takes back what is left of it.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain + 10 WHERE AdminCode='DemoAcademy'")
        Credit = 10
    End Sub

    Private Credit As Integer = 0

    Public Sub Dispose() Implements IDisposable.Dispose
        If Credit > 0 Then
            Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain - " & Credit & " + (SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4 IN ('2901', '2902')) WHERE AdminCode='DemoAcademy'")
            Credit = 0
        End If
        Sql("DELETE FROM Attend WHERE Code IN (2901, 2902); DELETE FROM FingerPrints WHERE IdentityNO IN " &
            "(SELECT No FROM Member WHERE Code IN (2901, 2902)); DELETE FROM Member WHERE Code IN (2901, 2902); " &
            "DELETE FROM Emma..em_tran WHERE tran_etc4 IN ('2901', '2902'); DELETE FROM Users WHERE id='ixtestaff'; DELETE FROM Users_Attend WHERE Id='ixtestaff'")
        If Directory.Exists(FingerDir) Then Directory.Delete(FingerDir, True)
    End Sub

    <Fact>
    Public Sub TypedNumberRecordsArrivalAndQueuesParentSms()
        Dim screen As New frmAttendCheck2
        screen.CheckNumber("3990001", Keyboard)
        Assert.Equal("출석", Sql("SELECT AttendResult FROM Attend WHERE Code=2901 AND AttendDiv=0"))
        Dim sms As String = CStr(Sql("SELECT tran_msg FROM Emma..em_tran WHERE tran_etc4='2901' AND tran_phone='010-9999-0001'"))
        Assert.StartsWith("시험학생 학생이 ", sms)
        Assert.EndsWith("에 등원하였습니다.", sms)
    End Sub

    Private Shared Function Shown(ByVal screen As Form, ByVal name As String) As String
        Return screen.Controls.Find(name, True)(0).Text
    End Function

    <Fact>
    Public Sub NumberMatchingNoOneIsRefused()
        Dim screen As New frmAttendCheck2
        screen.CheckNumber("3990999", Keyboard)
        Assert.Equal("등록되지 않은 번호입니다.", Shown(screen, "lblResult"))
        Assert.Equal("3990999", Shown(screen, "lblCardNumber"))
        Assert.EndsWith("등록되지 않은 번호입니다. (3990999)", Shown(screen, "lblStatus"))
    End Sub

    <Fact>
    Public Sub CheckAfterHomeTimeIsLeavingAndARepeatIsNotRecorded()
        Sql("INSERT INTO Attend(Code, Attend, AttendDiv, AttendResult) VALUES(2901, DATEADD(minute, -40, GETDATE()), 0, '출석')")
        Dim screen As New frmAttendCheck2
        screen.CheckNumber("3990001", Keyboard)
        screen.CheckNumber("3990001", Keyboard)
        Assert.Equal("귀가", Sql("SELECT AttendResult FROM Attend WHERE Code=2901 AND AttendDiv=1"))
        Assert.Equal(2, CInt(Sql("SELECT COUNT(*) FROM Attend WHERE Code=2901")))
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='2901' AND tran_etc3='귀가'")))
    End Sub

    <Fact>
    Public Sub StaffCardIsMeasuredAgainstTheRuleTimes()
        ' 사용자 규정 시간 00:00 and 23:59:59: a card read now is 지각, and read again 40 minutes on, 조퇴 (in a day's
        ' last seconds the test waits for the next day, as no leaving is before a later time then).
        If Now.TimeOfDay.TotalSeconds > 86390 Then Threading.Thread.Sleep(10000)
        Sql("INSERT INTO Users(id, pw, name, status, Realcard, a_in_rule, a_out_rule) VALUES('ixtestaff', '', '시험직원', '재직', '90002901', '00:00', '23:59:59')")
        Dim screen As New frmAttendCheck2
        screen.CheckNumber("90002901", 0) ' VARS.HOWTO_RFCARD
        Sql("UPDATE Users_Attend SET Attend=DATEADD(minute, -40, Attend) WHERE Id='ixtestaff'")
        screen.CheckNumber("90002901", 0)
        Assert.Equal("지각", Sql("SELECT AttendResult FROM Users_Attend WHERE Id='ixtestaff' AND AttendDiv=0"))
        Assert.Equal("조퇴", Sql("SELECT AttendResult FROM Users_Attend WHERE Id='ixtestaff' AND AttendDiv=1"))
    End Sub

    <Fact>
    Public Sub FingerprintRecordsArrival()
        ' The finger: a grey pattern saved as an image; registering it stores the scanner's template.
        Directory.CreateDirectory(FingerDir)
        Environment.SetEnvironmentVariable("FINGER_SCAN_DIR", FingerDir)
        Dim finger As New Bitmap(64, 80)
        For y As Integer = 0 To 79
            For x As Integer = 0 To 63
                Dim g As Integer = ((x * 7) Xor (y * 13)) And 255
                finger.SetPixel(x, y, Color.FromArgb(g, g, g))
            Next
        Next
        finger.Save(Path.Combine(FingerDir, "a.png"))
        Dim manager As New Suprema.UFScannerManager(Nothing)
        manager.Init()
        Dim template(384) As Byte, size As Integer, quality As Integer
        manager.Scanners(0).CaptureSingleImage()
        manager.Scanners(0).Extract(template, size, quality)
        Using cn As New SqlConnection(CStr(Invoke("DBCONN", "ConnectionString")))
            cn.Open()
            Dim cmd As New SqlCommand("INSERT INTO FingerPrints(IdentityNO, MemberDiv, FingerImage1, FingerImage2) " &
                                      "SELECT No, 'M', @T, @T FROM Member WHERE Code=2902", cn)
            cmd.Parameters.Add("@T", SqlDbType.VarBinary).Value = template
            cmd.ExecuteNonQuery()
        End Using

        finger.Save(Path.Combine(FingerDir, "b.png"))
        Dim screen As New frmAttendCheck2
        Run(screen, "InitFinger")
        Run(screen, "tmrFinger_Tick", screen, EventArgs.Empty)
        Assert.Equal("출석", Sql("SELECT AttendResult FROM Attend WHERE Code=2902 AND AttendDiv=0"))
    End Sub

    <Fact>
    Public Sub ConfigLoadsTheSettingsAndSavesThem()
        Field("VARS", "KeyType").SetValue(Nothing, 2S)
        Field("VARS", "HomeTime").SetValue(Nothing, 60S)
        ' Saving writes the kiosk's settings: they are put back afterwards.
        Dim rk As Microsoft.Win32.RegistryKey = CType(Field("DBCONN", "rk").GetValue(Nothing), Microsoft.Win32.RegistryKey)
        Dim saved As New Dictionary(Of String, Object)
        For Each name As String In rk.GetValueNames()
            saved(name) = rk.GetValue(name)
        Next
        Dim config As New frmConfig
        Try
            config.Show()
            Dim keyType As ComboBox = CType(config.Controls.Find("cboKeyType", True)(0), ComboBox)
            Assert.Equal(2, keyType.SelectedIndex)
            Assert.Equal(3, CType(config.Controls.Find("cboHomeTime", True)(0), ComboBox).SelectedIndex)
            keyType.SelectedIndex = 4
            config.Controls.Find("txtPointAttend", True)(0).Text = "3"
            CType(config.Controls.Find("btnOK", True)(0), Button).PerformClick()
            Assert.Equal(4S, Field("VARS", "KeyType").GetValue(Nothing))
            Assert.Equal("4", rk.GetValue("KeyType").ToString)
            Assert.Equal(3, CInt(Sql("SELECT PointAttend FROM Velsaza..Academy_PayInfo WHERE AdminCode='DemoAcademy'")))
        Finally
            Sql("UPDATE Velsaza..Academy_PayInfo SET PointAttend=0 WHERE AdminCode='DemoAcademy'")
            config.Close()
            For Each name As String In rk.GetValueNames()
                If Not saved.ContainsKey(name) Then rk.DeleteValue(name)
            Next
            For Each pair As KeyValuePair(Of String, Object) In saved
                rk.SetValue(pair.Key, pair.Value)
            Next
        End Try
    End Sub

    Private ReadOnly Messages As New List(Of String)

    ' The login's message box is answered as a user would: its text is kept and it is closed.
    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim texts As New List(Of String)
                For Each c As Control In f.Controls
                    texts.Add(c.Text)
                Next
                Messages.Add(String.Join(" ", texts) & f.Text)
                f.Close()
            End If
        Next
    End Sub

    <Fact>
    Public Sub LoginRefusesASuspendedAcademy()
        ' The test's own academy (IxteLogin) and administrator, suspended (F), is refused; the demo academy, which the
        ' other test assemblies log in to meanwhile, keeps its status. The academy code the login records is put back.
        Sql("DELETE FROM Velsaza..Admin WHERE id='ixtelogin'; DELETE FROM Velsaza..Academy WHERE AdminCode='IxteLogin'; " &
            "INSERT INTO Velsaza..Admin(id, pw, name) VALUES('ixtelogin', 'pw-1', '시험 원장'); " &
            "INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, Status) VALUES('IxteLogin', 'ixtelogin', '시험학원', 'F')")
        Dim rk As Microsoft.Win32.RegistryKey = CType(Field("DBCONN", "rk").GetValue(Nothing), Microsoft.Win32.RegistryKey)
        Dim savedCode As Object = rk.GetValue("ACADEMY_CODE")
        Dim login As New frmLogin
        Dim answer As New Timer
        answer.Interval = 200
        AddHandler answer.Tick, AddressOf AnswerMessageBox
        Try
            login.Show()
            CType(login.Controls.Find("txtUserID", True)(0), TextBox).Text = "ixtelogin"
            CType(login.Controls.Find("txtUserPwd", True)(0), TextBox).Text = "pw-1"
            answer.Start()
            Run(login, "Login")
            Assert.NotEqual(DialogResult.OK, login.DialogResult)
            Assert.Equal(1, Messages.Count)
            Assert.Equal("F", CStr(Field("VARS", "ACADEMY_STATUS").GetValue(Nothing)))
        Finally
            answer.Stop()
            login.Close()
            If savedCode Is Nothing Then rk.DeleteValue("ACADEMY_CODE", False) Else rk.SetValue("ACADEMY_CODE", savedCode)
            Field("DBCONN", "dbconnName").SetValue(Nothing, "DemoAcademy")
            Sql("DELETE FROM Velsaza..Admin WHERE id='ixtelogin'; DELETE FROM Velsaza..Academy WHERE AdminCode='IxteLogin'")
        End Try
    End Sub

    <Fact>
    Public Sub MemberChoiceIgnoresTheKeyOfAnEmptySlot()
        ' One student matches the number: keypad 2 names no one, and the choice stays open.
        Dim choice As New frmMemberSelect
        choice.UserTypeNumber = "3990001"
        Try
            choice.Show()
            Run(choice, "frmMemberSelect_KeyDown", choice, New KeyEventArgs(Keys.NumPad2))
            Assert.Equal("", choice.SelectedMemberCode)
            Assert.Equal(DialogResult.None, choice.DialogResult)
        Finally
            choice.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ArrivalPopupFadesAndClosesByItself()
        Dim alert As New frmMemberAlert
        alert.Show()
        Dim until As DateTime = Now.AddSeconds(10)
        While Not alert.IsDisposed AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(alert.IsDisposed)
    End Sub

    <Fact>
    Public Sub LunarBirthdayIsGreetedOnItsDay()
        ' Today's lunar month and day (the attendance day starts at HomeClock), read off .NET's Korean lunisolar calendar.
        Dim day As Date = frmAttendCheck2.AttendDayStart(Now).Date
        Dim lunar As New Globalization.KoreanLunisolarCalendar
        Dim month As Integer = lunar.GetMonth(day)
        Dim leap As Integer = lunar.GetLeapMonth(lunar.GetYear(day))
        If leap > 0 AndAlso month >= leap Then month -= 1
        ' A lunar 2/30 is no date (DateSerial makes it 3/1): no birthday falls on it, and the arrival is greeted as on any day.
        Dim birth As Date = DateSerial(2000, month, lunar.GetDayOfMonth(day))
        Sql("UPDATE Member SET Birth='" & birth.ToString("yyyy-MM-dd") & "', Lunar=1 WHERE Code=2901")
        Dim screen As New frmAttendCheck2
        screen.CheckNumber("3990001", Keyboard)
        Assert.Equal("출석", Sql("SELECT AttendResult FROM Attend WHERE Code=2901 AND AttendDiv=0"))
        Assert.Equal(If(birth.Day = lunar.GetDayOfMonth(day), "생일!", "안녕!"), Shown(screen, "lblMessage"))
    End Sub

    <Fact>
    Public Sub LunarBirthdayCheckHoldsOnLunarFebruary29And30()
        ' 2021-04-10 and 2021-04-11 are lunar 2021-02-29 and 2021-02-30, dates no solar calendar has.
        Assert.True(frmAttendCheck2.IsBirthday(#2/29/2000#, True, #4/10/2021#))
        Assert.False(frmAttendCheck2.IsBirthday(#2/29/2000#, True, #4/11/2021#))
    End Sub

    ' The guest academy's database (the per-academy schema with its default rows), here an academy with no SMS credit.
    Private Const NoCredit As String = "VelsazaGuest"

    <Fact>
    Public Sub ArrivalWithNoCreditLeftIsRecordedAndItsSmsCountedAsFailed()
        Sql("DELETE FROM Velsaza..Academy WHERE AdminCode='" & NoCredit & "'; " &
            "INSERT INTO Velsaza..Academy(AdminCode, ID, Aca_Name, Status, SmsRemain) VALUES('" & NoCredit & "', 'demoadmin', '시험학원', 'N', 0)")
        Try
            Sql("INSERT INTO " & NoCredit & "..Member(Code, Name, Status, Jumin, Mobile1, Mobile2) VALUES(2903, '무료학생', '정상', '000103-3990003', '010-8888-0003', '010-9999-0003')")
            Field("VARS", "ACADEMY_CODE").SetValue(Nothing, NoCredit)
            Field("DBCONN", "dbconnName").SetValue(Nothing, NoCredit)
            ' The kiosk's check (CheckNumber: the number's student, then the check), with the SMS templates loaded.
            Dim screen As New frmAttendCheck2
            Dim code As String = ""
            Dim kind As Integer = screen.FindPerson("3990003", Keyboard, code)
            Dim info As frmAttendCheck2.AttendInfo = screen.CheckPerson(kind, code, "3990003", Keyboard)
            Assert.Equal("출석", info.Result)
            Assert.Equal("출석", Sql("SELECT AttendResult FROM " & NoCredit & "..Attend WHERE Code=2903 AND AttendDiv=0"))
            Assert.False(info.SmsSent)
            Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc2='" & NoCredit & "'")))
            Assert.Equal(0, CInt(Sql("SELECT SmsRemain FROM Velsaza..Academy WHERE AdminCode='" & NoCredit & "'")))
        Finally
            Field("VARS", "ACADEMY_CODE").SetValue(Nothing, "DemoAcademy")
            Field("DBCONN", "dbconnName").SetValue(Nothing, "DemoAcademy")
            Sql("DELETE FROM " & NoCredit & "..Attend WHERE Code=2903; DELETE FROM " & NoCredit & "..Member WHERE Code=2903; " &
                "DELETE FROM Velsaza..Academy WHERE AdminCode='" & NoCredit & "'; DELETE FROM Emma..em_tran WHERE tran_etc2='" & NoCredit & "'")
        End Try
    End Sub

End Class
