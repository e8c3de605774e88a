Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' The tests of this assembly build WinForms forms; Mono's font lookup (fontconfig) is not safe across threads,
' so the test classes run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Student registration and payments (MEMBERSTATUS, COMMONFUNCTION.Member.vb, frmPayment) against the demo
' academy (DemoAcademy). Each test removes the student it adds.
Public Class MemberTests
    Implements IDisposable

    ''' <summary>
    ''' The program's assembly; the reflection helpers below resolve module types from it.
    ''' </summary>
    Private Shared ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    ''' <summary>
    ''' Code of the student these tests register. Dispose removes everything stored under it.
    ''' </summary>
    Private Const Code As String = "99001"

    ''' <summary>
    ''' The number of arguments selects the overload: the first static method with that name and
    ''' parameter count is called. With no arguments, ParamArray passes an empty array, so a
    ''' parameterless method is matched.
    ''' </summary>
    Private Shared Function Invoke(ByVal moduleName As String, ByVal name As String, ByVal ParamArray args() As Object) As Object
        For Each m As MethodInfo In App.GetType("Velsaza." & moduleName).GetMethods(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
            If m.Name = name AndAlso m.GetParameters().Length = args.Length Then Return m.Invoke(Nothing, args)
        Next
        Throw New MissingMethodException(moduleName, name)
    End Function

    Private Shared Function Sql(ByVal text As String) As Object
        ' The connection string comes from the program's DBCONN module, which uses the database
        ' name set in New.
        Using cn As New SqlConnection(CStr(Invoke("DBCONN", "ConnectionString")))
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Sets the login user and database name before Dispose's first Sql call clears what an earlier
    ''' run left. Both lookups find public fields only.
    ''' </summary>
    Public Sub New()
        App.GetType("Velsaza.VARS").GetField("LOGIN_USER_ID").SetValue(Nothing, "demoadmin")
        App.GetType("Velsaza.DBCONN").GetField("dbconnName").SetValue(Nothing, "DemoAcademy")
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clears each table a test here writes to for this code. Income rows are matched by a memo
        ' ending in "(99001)", the form the book sale writes, and queued messages in Emma..em_tran
        ' by tran_etc4.
        Sql("DELETE FROM Member WHERE Code='" & Code & "'; DELETE FROM Member_Subject WHERE Code='" & Code & "'; " &
            "DELETE FROM Member_Payment WHERE Code='" & Code & "'; DELETE FROM Member_BookLending WHERE Code='" & Code & "'; " &
            "DELETE FROM Member_EtcInfo WHERE Code='" & Code & "'; DELETE FROM Member_TimeTable WHERE Code='" & Code & "'; DELETE FROM Attend WHERE Code='" & Code & "'; DELETE FROM Income WHERE memo LIKE '%(" & Code & ")'; " &
            "DELETE FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")
    End Sub

    Private Shared Sub AddStudent()
        ' Registers the student with status '미등록' through the program's positional parameter list.
        ' Year 2012 with "03/04" is stored as birth date 2012-03-04, which the first test checks.
        Assert.True(CBool(Invoke("COMMONFUNCTION", "CallMemberRegisterData", Code, "미등록", "테스트", "", "", "남자", 2012, "03/04", "양력",
                                 "", "010-1111-2222", "010-3333-4444", "", "", "초등학생", "", 2, "", "", "", "", "", "", "", "", "", "",
                                 Now, "", "", "", False)))
    End Sub

    <Fact>
    Public Sub OnlyAWithdrawnStudentIsRemovedWithItsTimetableRow()
        AddStudent()
        Assert.Equal("2012-03-04", CDate(Sql("SELECT Birth FROM Member WHERE Code='" & Code & "'")).ToString("yyyy-MM-dd"))
        ' Removal is refused while the student's status is anything but '퇴교'. Once the status is
        ' set, removal succeeds and deletes the timetable row as well.
        Assert.False(CBool(Invoke("COMMONFUNCTION", "MemberRemove", Code)))
        Sql("UPDATE Member SET Status='퇴교' WHERE Code='" & Code & "'")
        Assert.True(CBool(Invoke("COMMONFUNCTION", "MemberRemove", Code)))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Member WHERE Code='" & Code & "'")))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Member_TimeTable WHERE Code='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub TuitionPaidOnThePaymentScreenMovesTheDueDate()
        AddStudent()
        ' A fee of 150000 due today. UpdateMemberUncollect must then record all of it as owed.
        Sql("INSERT INTO Member_Subject(Code, Status, Subject, Price, PayDate) VALUES('" & Code & "', '정상', '테스트반', 150000, CURDATE())")
        Invoke("MEMBERSTATUS", "UpdateMemberUncollect")
        Assert.Equal(150000, CInt(Sql("SELECT Uncollect FROM Member_Subject WHERE Code='" & Code & "'")))

        Dim frm As New frmPayment
        frm.MemberCode = Code
        frm.GetType().GetMethod("frmPayment_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        ' Printing and the payment message are turned off before OK.
        CType(frm.GetType().GetProperty("chkPrint", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), CheckBox).Checked = False
        CType(frm.GetType().GetProperty("chkSms", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), CheckBox).Checked = False
        frm.GetType().GetMethod("btnOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})

        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Assert.Equal(150000, CInt(Sql("SELECT Payment FROM Member_Payment WHERE Code='" & Code & "' AND PriceTitle='수강료'")))
        Assert.Equal(0, CInt(Sql("SELECT Uncollect FROM Member_Subject WHERE Code='" & Code & "'")))
        ' Paying the fee due today moves the due date one month on, and nothing stays owed.
        Assert.Equal(Now.Date.AddMonths(1), CDate(Sql("SELECT PayDate FROM Member_Subject WHERE Code='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub PaymentThatWritesNothingSendsNoPaymentSms()
        Login() : AddStudent()
        ' The academy's settings are loaded through a main window before the payment dialog is
        ' built.
        Run(New frmMainMDI, "LoadAcademyConfig")
        ' Nothing to pay: both "continue?" questions answered Yes, with the payment SMS checked.
        Dim frm As New frmPayment
        frm.MemberCode = Code
        Run(frm, "frmPayment_Load")
        Ctl(Of CheckBox)(frm, "chkPrint").Checked = False
        Ctl(Of CheckBox)(frm, "chkSms").Checked = True
        ' SMS credit is paid for: the demo academy is given one message, and what is left of it is taken back.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain + 1 WHERE AdminCode='DemoAcademy'")
        ' Every question the payment asks is answered with Yes.
        Answered(frm, "btnOK_Click", DialogResult.Yes)
        ' Takes back the granted credit unless a message was queued. With no message queued the
        ' change is +1 then -1, net 0; with one queued, the credit stays spent.
        Sql("UPDATE Velsaza..Academy SET SmsRemain = SmsRemain - 1 + (SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "') WHERE AdminCode='DemoAcademy'")
        ' Nothing was owed, so the dialog ends with Cancel, and no message may be queued.
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Emma..em_tran WHERE tran_etc4='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub ClassFeeTypedInTheChangeDialogIsSavedAndOwed()
        AddStudent()
        Sql("INSERT INTO Member_Subject(Code, Status, Subject, Price, PayDate) VALUES('" & Code & "', '정상', '테스트반', 150000, CURDATE())")
        Dim frm As New frmMemberSubjectModify
        ' The dialog opens on the subject row's No key.
        frm.Idx = CInt(Sql("SELECT No FROM Member_Subject WHERE Code='" & Code & "'"))
        frm.GetType().GetMethod("frmMemberSubjectModify_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        ' The fee box (a money box) shows the fee with commas and takes the new one typed in.
        Dim fee As TextBox = CType(CType(frm.GetType().GetProperty("txtPrice", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Control).Controls.Find("txtMoney", True)(0), TextBox)
        Assert.Equal("150,000", fee.Text)
        ' Typed without commas, as a user would.
        fee.Text = "180000"
        frm.GetType().GetMethod("btnOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        ' Both the price and the amount owed become the new fee.
        Assert.Equal(180000, CInt(Sql("SELECT Price FROM Member_Subject WHERE Code='" & Code & "'")))
        Assert.Equal(180000, CInt(Sql("SELECT Uncollect FROM Member_Subject WHERE Code='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub BookSoldIsRecordedWithItsIncome()
        AddStudent()
        ' For a sale the call returns the new row's Idx negated, so "-57" would mean Idx 57; the
        ' book row is read back by -idx.
        Dim idx As String = CStr(Invoke("MEMBERSTATUS", "MemberBookAdd", Code, "테스트교재", "판매", 12000, "완납", "현금 결제", "", Now, "", 0, False, 0))
        Assert.True(CInt(idx) < 0)
        Assert.Equal("테스트교재", CStr(Sql("SELECT BookTitle FROM Member_BookLending WHERE Idx=" & -CInt(idx))))
        ' The income memo is the book title followed by the student code in parentheses.
        Assert.Equal(12000, CInt(Sql("SELECT Incomeprice FROM Income WHERE memo='테스트교재(" & Code & ")'")))
    End Sub

    <Fact>
    Public Sub PaymentAndBookFeeRemovedTogetherAreBothGone()
        AddStudent()
        Invoke("MEMBERSTATUS", "MemberBookAdd", Code, "테스트교재", "판매", 12000, "완납", "현금 결제", "", Now, "", 0, False, 0)
        ' A fee payment alongside the book sale; both appear as rows in lvPayment.
        Sql("INSERT INTO Member_Payment(Code, PriceTitle, Subject, Payment, PayDate) VALUES('" & Code & "', '수강료', '테스트반', 150000, NOW())")
        Dim frm As New frmMemberInfo
        frm.MemberCode = Code
        Run(frm, "UpdateMemberDetail_Payment")
        Dim lv As ListView = Ctl(Of ListView)(frm, "lvPayment")
        Dim handle As IntPtr = lv.Handle ' the list's handle, which its items' selection needs
        For Each item As ListViewItem In lv.Items
            item.Selected = True
        Next
        Assert.Equal(2, lv.SelectedItems.Count)
        ' Both selected rows are removed after a Yes, each from its own table.
        Answered(frm, "btnPayRemove_Click", DialogResult.Yes)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Member_Payment WHERE Code='" & Code & "'")))
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM Member_BookLending WHERE Code='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub CardNumberTypedInTheCardDialogIsSaved()
        AddStudent()
        Dim frm As New frmMemberTMoneyCardModify
        frm.MemberCode = Code
        ' The Load handler is run through Answered, so any message it shows is answered.
        Answered(frm, "frmMemberCardModify_Load")
        Ctl(Of TextBox)(frm, "txtEducard").Text = "1234567890"
        Answered(frm, "btnOk_Click")
        Assert.Equal("1234567890", CStr(Sql("SELECT Educard FROM Member WHERE Code='" & Code & "'")))
    End Sub

    <Fact>
    Public Sub ManualAttendanceIsRecorded()
        AddStudent()
        Dim frm As New frmMemberAttendCheck
        frm.MemberCode = Code
        ' The attendance message is turned off. Load is not run; OK alone must store the
        ' attendance.
        CType(frm.GetType().GetProperty("chkSmsAttend", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), CheckBox).Checked = False
        frm.GetType().GetMethod("btnOK_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
        Assert.Equal(DialogResult.OK, frm.DialogResult)
        ' The row with AttendDiv 0 must hold '출석'.
        Assert.Equal("출석", CStr(Sql("SELECT AttendResult FROM Attend WHERE Code='" & Code & "' AND AttendDiv=0")))
    End Sub

End Class
