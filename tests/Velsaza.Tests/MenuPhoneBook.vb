Imports Velsaza

' Messages > 주소록: an entry added through frmPhoneBookAdd is listed and found by its number.
Public Class MenuPhoneBook
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub AddedEntryIsFoundByNumber()
        ' The title and the number's three parts are typed without running the form's load handler
        ' first.
        Dim add As New frmPhoneBookAdd
        Ctl(Of TextBox)(add, "txtPhoneTitle").Text = Tag
        Ctl(Of ComboBox)(add, "cboTel1").Text = "02"
        Ctl(Of TextBox)(add, "txtTel2").Text = "717"
        Ctl(Of TextBox)(add, "txtTel3").Text = "1234"
        Run(add, "btnOK_Click")
        Dim frm As New frmPhoneBook
        ' The keyword is the three parts joined with dashes, so GetList must match the stored
        ' number in that form.
        Ctl(Of TextBox)(frm, "txtKeyword").Text = "02-717-1234"
        Run(frm, "GetList")
        ' Single throws unless exactly one row matches. CleanUp removes Phonebook rows whose
        ' p_Office is Tag, so none is left over from an earlier run.
        Dim row As ListViewItem = Ctl(Of ListView)(frm, "lvList").Items.Cast(Of ListViewItem).Single()
        Assert.Equal(Tag, row.SubItems(1).Text)
    End Sub
End Class
