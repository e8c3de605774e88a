Imports System.Reflection
Imports Velsaza

' What the screens read from db/: student codes as the program writes them, and the tables, columns and
' procedures the screens name (the names the stand-in must quote: ScreenFaults1's staff attendance list). Uses MenuSupport's test student (Code 99071).
Public Class DatabaseSchema
    Implements IDisposable

    Public Sub New()
        ' Login, then leftovers from an earlier run are cleared, then the test student that every
        ' test here uses is added.
        Login() : Dispose() : AddStudent()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Also removes the second student registered as Tag & "2" and the tagged tax row, and puts
        ' back the demo academy's company fields that the certificate test overwrites.
        CleanUp()
        Sql("DELETE FROM Member_Subject WHERE Code='" & Code & "'; DELETE FROM Member WHERE Name='" & Tag & "2'; " &
            "DELETE FROM Velsaza..Academy_TaxInfo WHERE ServiceItem='" & Tag & "'; " &
            "UPDATE Velsaza..Academy SET CompanyName='김데모', CompanyNum='123-45-67890', CompanyAddress='서울시 데모구 데모로 1 2층' WHERE AdminCode='DemoAcademy'")
    End Sub

    Private Shared Function Items(ByVal frm As Object, ByVal name As String) As List(Of ListViewItem)
        ' The named list view's items, copied into a List so they can be filtered.
        Return Ctl(Of ListView)(frm, name).Items.Cast(Of ListViewItem).ToList
    End Function

    ''' <summary>The module's static method of that name taking that many arguments.</summary>
    Private Shared Function Method(ByVal moduleName As String, ByVal name As String, ByVal count As Integer) As MethodInfo
        ' The first static method whose name and parameter count both match. Overloads with the
        ' same count are not told apart, so reflection order decides between them.
        For Each m As MethodInfo In App.GetType("Velsaza." & moduleName).GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
            If m.Name = name AndAlso m.GetParameters().Length = count Then Return m
        Next
        Throw New MissingMethodException(moduleName, name)
    End Function

    Private Shared Function Invoke(ByVal moduleName As String, ByVal name As String, ByVal args As Object()) As Object
        ' The number of arguments picks the overload.
        Return Method(moduleName, name, args.Length).Invoke(Nothing, args)
    End Function

    <Fact>
    Public Sub NewStudentsCodeIsKeptAsWrittenAndTheArrivalShowsInTheMainWindow()
        ' The code the program would give the next student; it must be five characters long.
        Dim newCode As String = CStr(invoke("COMMONFUNCTION", "GenerateMemberCode", New Object() {}))
        Assert.Equal(5, newCode.Length)
        Assert.True(CBool(invoke("COMMONFUNCTION", "CallMemberRegisterData", New Object() {newCode, "정상", Tag & "2", "", "", "남자", 2012, "03/04", "양력",
            "", "010-1111-2222", "010-3333-4444", "", "", "초등학생", "", 2, "", "", "", "", "", "", "", "", "", "", Now, "", "", "", False})))
        ' The stored Code must equal the generated string exactly.
        Assert.Equal(newCode, CStr(Sql("SELECT Code FROM Member WHERE Name='" & Tag & "2'")))
        ' The registered student then takes over the test student's Code. The Tag student is
        ' deleted, the Tag & "2" student is renumbered, and the timetable rows under the generated
        ' code are dropped. A subject and today's attendance are added so the student counts as
        ' arriving.
        Sql("DELETE FROM Member WHERE Name='" & Tag & "'; UPDATE Member SET Code='" & Code & "' WHERE Name='" & Tag & "2'; DELETE FROM Member_TimeTable WHERE Code='" & newCode & "'; " &
            "INSERT INTO Member_Subject(Code, Status, Subject) VALUES('" & Code & "', '정상', '" & Tag & "'); " &
            "INSERT INTO Attend(Code, Attend, AttendDiv, AttendResult) VALUES('" & Code & "', GETDATE(), 0, '출석')")
        ' Only public fields are found by this lookup.
        App.GetType("Velsaza.VARS").GetField("VAR_IS_ALLSUBJECT").SetValue(Nothing, True)
        Dim frm As New frmMainMDI
        ' Fills lvMember, where column 0 must show the arriving student.
        Run(frm, "RefreshInfoWinAttend")
        Assert.NotEmpty(ItemsWith(Items(frm, "lvMember"), 0, Tag & "2"))
    End Sub

    <Fact>
    Public Sub CardOfAnotherStudentIsRefused()
        ' Stores card number 99071001 for the test student. IsValidCard is then given the same
        ' digits with a space, and -2 is the expected result.
        Sql("UPDATE Member SET EduCard='99071001' WHERE Code='" & Code & "'")
        Dim isValid As MethodInfo = App.GetType("Velsaza.COMMONFUNCTION").GetMethod("IsValidCard", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.Equal(-2, CInt(isValid.Invoke(Nothing, New Object() {"9907 1001"})))
    End Sub

    <Fact>
    Public Sub StudentScreenListsTheStudentsMessagesAndAttendance()
        Dim send As MethodInfo = Method("SMSSEND", "SendSms", 5)
        ' SMS credit is paid for: the test gives the demo academy the one its message uses.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain + 1 WHERE AdminCode='DemoAcademy'")
        Dim sent As Boolean = CBool(send.Invoke(Nothing, New Object() {"010-7171-0002", "02-123-4567", Tag, "수동발신", CStr(Code)}))
        ' A failed send gives back the credit granted above before the assertion fails, so the
        ' academy's balance is left as it was.
        If Not sent Then Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain - 1 WHERE AdminCode='DemoAcademy'")
        Assert.True(sent)
        Sql("INSERT INTO Attend(Code, Attend, AttendDiv, AttendResult) VALUES('" & Code & "', GETDATE(), 0, '지각')")
        Dim frm As New frmMemberInfo
        frm.MemberCode = CStr(Code)
        Run(frm, "UpdateMemberDetail_SMS")
        Assert.NotEmpty(ItemsWith(Items(frm, "lvSMS"), 3, Tag))
        ' The status bar count expects exactly one message for this student.
        Assert.Equal("전체전송 : 1건", Ctl(Of StatusBarPanel)(frm, "StatusBarPanel2").Text)
        ' GeneCalendar runs before InitCalendar.
        Run(frm, "GeneCalendar") : Run(frm, "InitCalendar")
        Assert.NotEmpty(ItemsWith(Items(frm, "lvAttend"), 2, "지각"))
    End Sub

    <Fact>
    Public Sub PaymentCertificateAndTaxListReadTheAcademysCompany()
        Sql("UPDATE Member SET Jumin='' WHERE Code='" & Code & "'")
        ' The company name becomes Tag with a fixed business number, and one tax row with serial
        ' 42 is added.
        Sql("UPDATE Velsaza..Academy SET CompanyName='" & Tag & "', CompanyNum='987-65-43210', CompanyAddress='주소' WHERE AdminCode='DemoAcademy'; " &
            "INSERT INTO Velsaza..Academy_TaxInfo(AdminCode, Status, TaxSerialNo, ServiceItem, ServicePrice, TaxPrice, ServiceDate, BuildDate, CommitDate) " &
            "VALUES('DemoAcademy', 'A', 42, '" & Tag & "', 20000, 2000, GETDATE(), GETDATE(), GETDATE())")
        Dim cert As New frmPaymentCeritfi
        cert.MemberCode = CStr(Code)
        Run(cert, "frmPaymentCeritfi_Load")
        Assert.Equal(Tag, Ctl(Of TextBox)(cert, "txtPdName").Text)
        ' The business number is kept in a private field of the certificate dialog.
        Assert.Equal("987-65-43210", CStr(GetType(frmPaymentCeritfi).GetField("strAcademyNymber", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(cert)))
        Dim tax As New frmTaxPubList
        Run(tax, "frmTaxPubList_Load")
        ' The serial is listed after the current year, zero-padded to five digits: 42 becomes the
        ' year followed by "-00042".
        Assert.NotEmpty(ItemsWith(Items(tax, "lvAcademy"), 0, Today.Year & "-00042"))
    End Sub
End Class
