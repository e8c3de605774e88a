Imports Velsaza

' Faults found by use: 퇴원생 관리's first click and the caller pop-up's click, and 퇴원생 관리's grade,
' through the screens' own handlers.
Public Class ScreenFaults4
    Implements IDisposable

    Public Sub New()
        ' Only CleanUp runs here, not Dispose.
        Login() : CleanUp()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub WithdrawnStudentsFirstClickShowsThemAndKeepsTheList()
        ' A withdrawn (퇴교) student with today's end date, so the 퇴원생 list includes it.
        AddStudent("Status='퇴교'", "Student='초등학생'", "EndDate=GETDATE()")
        Dim frm As New frmOverMember
        Dim count As String = "SELECT COUNT(*) FROM Velsaza..ErrorReport WHERE Sender='" & frm.Text & "'"
        Dim reports As Integer = CInt(Sql(count))
        ' Show raises the form's real Load, unlike the tests that invoke handlers directly.
        frm.Show()
        Dim lv As ListView = Ctl(Of ListView)(frm, "lvMember")
        ' The count is taken before the first click; the selection must not reload or shrink the
        ' list.
        Dim listed As Integer = lv.Items.Count
        ItemsWith(lv.Items, 0, CStr(Code))(0).Selected = True
        Assert.Equal(Tag, Ctl(Of TextBox)(frm, "txtName").Text)
        Assert.Equal(listed, lv.Items.Count)
        Assert.Equal(reports, CInt(Sql(count)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub WithdrawnStudentShowsTheGradeRegistered()
        ' 신규등록 stores 6학년 as '5' (its list index less one).
        AddStudent("Status='퇴교'", "SchoolGrade='5'", "EndDate=GETDATE()")
        Dim frm As New frmOverMember
        Dim count As String = "SELECT COUNT(*) FROM Velsaza..ErrorReport WHERE Sender='" & frm.Text & "'"
        Dim reports As Integer = CInt(Sql(count))
        frm.Show()
        ItemsWith(Ctl(Of ListView)(frm, "lvMember").Items, 0, CStr(Code))(0).Selected = True
        ' The stored '5' must display as '6학년'.
        Assert.Equal("6학년", Ctl(Of ComboBox)(frm, "cboSchoolGrade").Text)
        Assert.Equal(reports, CInt(Sql(count)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub CallerPopupsClickListsTheCaller()
        ' The alert's Owner is an MDI container, and the click is expected to open the search
        ' screen as its first MDI child.
        Dim main As New Form
        main.IsMdiContainer = True
        main.Show()
        Dim alert As New frmPhoneAlert
        alert.MemberDiv = "m" : alert.MemberCode = "02001" : alert.MemberPhoneNumber = "010-2222-0001"
        alert.Owner = main
        Run(alert, "lblPhoneNumber_Click")
        Dim frm As Form = main.MdiChildren(0)
        ' The keyword is the last four digits of 010-2222-0001, which is "0001".
        Assert.Equal("0001", Ctl(Of TextBox)(frm, "txtKeyword").Text)
        Assert.NotEmpty(ItemsWith(Ctl(Of ListView)(frm, "lvSearch").Items, 0, "02001"))
        main.Close()
    End Sub
End Class
