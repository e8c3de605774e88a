Imports Velsaza

' Tools > 권한 설정: a permission group's saved flags are what the login reads.
Public Class MenuPermission
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub SavedFlagsAreStored()
        Dim frm As New frmPermission
        Run(frm, "frmPermission_Load")
        ' btnAdd_Click adds a group named Tag. The group must then be selected in lstPermission so
        ' that the flags set next are saved to it.
        Ctl(Of TextBox)(frm, "txtName").Text = Tag
        Run(frm, "btnAdd_Click")
        Ctl(Of ListBox)(frm, "lstPermission").SelectedItem = Tag
        ' Index 3 of cboLevel is stored as p_level 2, per the first assertion.
        Ctl(Of ComboBox)(frm, "cboLevel").SelectedIndex = 3
        Ctl(Of CheckBox)(frm, "chkSms").Checked = False
        Ctl(Of CheckBox)(frm, "chkPayment").Checked = True
        Run(frm, "btnSave_Click")
        ' Each flag is read back by its own scalar query on the Tag row, and CleanUp deletes that
        ' row by p_name.
        Assert.Equal(2, CInt(Sql("SELECT p_level FROM Permission WHERE p_name='" & Tag & "'")))
        Assert.False(CBool(Sql("SELECT p_sms FROM Permission WHERE p_name='" & Tag & "'")))
        Assert.True(CBool(Sql("SELECT p_payment FROM Permission WHERE p_name='" & Tag & "'")))
    End Sub
End Class
