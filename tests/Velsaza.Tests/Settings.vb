Imports System.Data.SqlClient
Imports System.Reflection
Imports Velsaza

' The academy settings (frmAcaConfiguration, its list dialogs) and the staff account (frmUserAdd2), against
' the demo academy (DemoAcademy). Each test removes what it adds.
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' The program's assembly, reached through frmMainMDI, so that its types can be found by name.
    ''' </summary>
    Private Shared ReadOnly App As [Assembly] = GetType(frmMainMDI).Assembly
    Private Const Tag As String = "SettingsT"

    Private Shared Sub SetVar(ByVal name As String, ByVal value As Object)
        ' Public and NonPublic are both given, so this works whichever access VARS gives the
        ' field.
        App.GetType("Velsaza.VARS").GetField(name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, value)
    End Sub

    Private Shared Function Sql(ByVal text As String) As Object
        ' Type.EmptyTypes picks the parameterless ConnectionString overload. Each call opens its
        ' own connection, which Using closes even when the command throws. ExecuteScalar returns
        ' the first column of the first row: Nothing if there are no rows, DBNull for a NULL
        ' value.
        Dim cs As String = CStr(App.GetType("Velsaza.DBCONN").GetMethod("ConnectionString", Type.EmptyTypes).Invoke(Nothing, Nothing))
        Using cn As New SqlConnection(cs)
            cn.Open()
            Return New SqlCommand(text, cn).ExecuteScalar()
        End Using
    End Function

    Private Shared Function CallMethod(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' The method is found by name alone, so an overloaded name throws AmbiguousMatchException.
        ' Handlers are passed Nothing and EventArgs.Empty.
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    Private Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        ' A property is preferred. Failing that, a field is used, as designer controls are fields.
        Dim prop As PropertyInfo = target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        If prop IsNot Nothing Then Return prop.GetValue(target)
        ' If neither exists, GetField returns Nothing and GetValue throws NullReferenceException.
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Sub New()
        ' The academy is set in VARS and also as DBCONN's connection name, and the user as an
        ' admin demoadmin. Dispose then clears leftovers.
        SetVar("ACADEMY_CODE", "DemoAcademy")
        App.GetType("Velsaza.DBCONN").GetField("dbconnName").SetValue(Nothing, "DemoAcademy")
        SetVar("LOGIN_USER_ID", "demoadmin")
        SetVar("IS_ADMIN_USER", True)
        SetVar("IS_GUEST_USER", False)
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Class WHERE Class='" & Tag & "'; DELETE FROM Users WHERE id='" & Tag & "'; DELETE FROM Teacher WHERE name='" & Tag & "'; " &
            "DELETE FROM Velsaza..Users_Used WHERE UserID='" & Tag & "'; DELETE FROM Velsaza..Users_OutLogin WHERE UserID='" & Tag & "'")
    End Sub

    <Fact>
    Public Sub ClassAddedInItsDialogIsListed()
        Dim dlg As New frmConfigItemAdd("강의실", "Class", "no", "Class;강의실;T;1", "ClassDetail;강의실 설명;T;0")
        CallMethod(dlg, "frmConfigItemAdd_Load", Nothing, EventArgs.Empty)
        ' Boxes(0) receives Tag, which Dispose later finds in Class.
        CType(Member(dlg, "Boxes"), List(Of Control))(0).Text = Tag
        CallMethod(dlg, "btnOK_Click", Nothing, EventArgs.Empty)
        Assert.Equal(DialogResult.OK, dlg.DialogResult)

        Dim frm As New frmAcaConfiguration
        ' Refills lvClass without showing the form.
        CallMethod(frm, "UpdateClassGrid")
        Assert.NotEmpty(ItemsWith(CType(Member(frm, "lvClass"), ListView).Items, 0, Tag))
    End Sub

    <Fact>
    Public Sub CardOrderButtonsSwapTheTwoCards()
        Dim frm As New frmAcaConfiguration
        Dim a As Integer = CInt(Sql("SELECT MIN(Idx) FROM CreditCard")), b As Integer = CInt(Sql("SELECT MAX(Idx) FROM CreditCard"))
        Dim oa As Object = Sql("SELECT OrderNumber FROM CreditCard WHERE Idx=" & a), ob As Object = Sql("SELECT OrderNumber FROM CreditCard WHERE Idx=" & b)
        ' Swaps the OrderNumber of the lowest and highest Idx. The second call at the end swaps
        ' them back, since a swap undoes itself.
        Assert.True(CBool(CallMethod(frm, "fnOrderUpAndDown", "CreditCard", "Idx", "OrderNumber", a, b)))
        Assert.Equal(ob, Sql("SELECT OrderNumber FROM CreditCard WHERE Idx=" & a))
        Assert.Equal(oa, Sql("SELECT OrderNumber FROM CreditCard WHERE Idx=" & b))
        CallMethod(frm, "fnOrderUpAndDown", "CreditCard", "Idx", "OrderNumber", a, b)
    End Sub

    <Fact>
    Public Sub StaffAccountIsMadeAndCanLogIn()
        Dim frm As New frmUserAdd2
        CallMethod(frm, "frmUserAdd2_Load", Nothing, EventArgs.Empty)
        CType(Member(frm, "txtName"), TextBox).Text = Tag
        CType(Member(frm, "txtID"), TextBox).Text = Tag
        CType(Member(frm, "txtPwd"), TextBox).Text = "pw12"
        CType(Member(frm, "txtRePwd"), TextBox).Text = "pw12"
        CallMethod(frm, "btnOK_Click", Nothing, EventArgs.Empty)

        Assert.Equal("DemoAcademy", CStr(Sql("SELECT AdminCode FROM Velsaza..Users_Used WHERE UserID='" & Tag & "'")))
        ' The new account must appear both in the central Users_Used under DemoAcademy and as a
        ' Teacher who can log in.
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Teacher WHERE name='" & Tag & "' AND IsLogin=1")))
        ' The login's staff check (frmLogin.LoginChecking) takes the new account, only with its
        ' password, and gives its name.
        Dim login As New frmLogin
        CType(Member(login, "txtUserID"), TextBox).Text = Tag
        CType(Member(login, "txtUserPwd"), TextBox).Text = "pw1"
        ' "pw1", a prefix of the password, must be refused.
        Assert.False(CBool(CallMethod(login, "LoginChecking")))
        CType(Member(login, "txtUserPwd"), TextBox).Text = "pw12"
        Assert.True(CBool(CallMethod(login, "LoginChecking")))
        Assert.Equal(Tag, CStr(App.GetType("Velsaza.VARS").GetField("LOGIN_USER_NAME").GetValue(Nothing)))
    End Sub

    <Fact>
    Public Sub PercentPointsWithAnEmptyRateTakeTheSavedRate()
        Dim frm As New frmAcaConfiguration
        CType(Member(frm, "txtEPPay0"), TextBox).Text = ""
        ' With the rate empty, choosing index 1 must fill the box with the saved POINT_PAY.
        CType(Member(frm, "cboEPPay0"), ComboBox).SelectedIndex = 1
        Assert.Equal(CStr(App.GetType("Velsaza.VARS").GetField("POINT_PAY").GetValue(Nothing)), CType(Member(frm, "txtEPPay0"), TextBox).Text)
    End Sub

    <Fact>
    Public Sub BlockedOutsideLoginStaysOneRowWhenTheAccountIsSavedAgain()
        Dim frm As New frmUserAdd2
        CallMethod(frm, "frmUserAdd2_Load", Nothing, EventArgs.Empty)
        CType(Member(frm, "txtName"), TextBox).Text = Tag
        CType(Member(frm, "txtID"), TextBox).Text = Tag
        CType(Member(frm, "txtPwd"), TextBox).Text = "pw12"
        CType(Member(frm, "txtRePwd"), TextBox).Text = "pw12"
        ' Blocking outside login adds a Users_OutLogin row. After an unchanged edit-save there
        ' must still be exactly one row.
        CType(Member(frm, "chkUserOutLogin"), CheckBox).Checked = True
        CallMethod(frm, "btnOK_Click", Nothing, EventArgs.Empty)

        Dim edit As New frmUserAdd2
        edit.ActionCode = 1 : edit.UserId = Tag
        CallMethod(edit, "frmUserAdd2_Load", Nothing, EventArgs.Empty)
        Assert.True(CType(Member(edit, "chkUserOutLogin"), CheckBox).Checked)
        CallMethod(edit, "btnOK_Click", Nothing, EventArgs.Empty)
        Assert.Equal(DialogResult.OK, edit.DialogResult)
        Assert.Equal(1, CInt(Sql("SELECT COUNT(*) FROM Velsaza..Users_OutLogin WHERE UserID='" & Tag & "'")))
    End Sub

    <Fact>
    Public Sub SavedOptionsGoToTheRegistryKeysMainReads()
        Dim frm As New frmAcaConfiguration
        Dim rk As Microsoft.Win32.RegistryKey = CType(App.GetType("Velsaza.DBCONN").GetField("rk").GetValue(Nothing), Microsoft.Win32.RegistryKey)
        ' GetValue returns True when StartLast is missing. Inverting it forces the save to write a
        ' different value.
        Dim old As Object = rk.GetValue("StartLast", True)
        CType(Member(frm, "chkStartLast"), CheckBox).Checked = Not CBool(old)
        CType(Member(frm, "rdoPaymentDiv2"), RadioButton).Checked = True
        CType(Member(frm, "cboPaymentDay"), ComboBox).SelectedIndex = 4
        CallMethod(frm, "SaveOptions")
        Assert.Equal(Not CBool(old), CBool(rk.GetValue("StartLast")))
        ' The next start (MAIN) reads the payment-day rule back.
        SetVar("ETC_PAYMENT_MONTHDIV", 0S)
        frmAcaConfiguration.LoadOptions()
        ' Payment-day index 4 is expected back as 5.
        Assert.Equal(5S, CShort(App.GetType("Velsaza.VARS").GetField("ETC_PAYMENT_MONTHDIV").GetValue(Nothing)))
        ' StartLast gets its old value back, but PaymentMonthDiv is reset to 0 rather than to what
        ' it held before.
        rk.SetValue("StartLast", old) : rk.SetValue("PaymentMonthDiv", 0)
    End Sub
End Class
