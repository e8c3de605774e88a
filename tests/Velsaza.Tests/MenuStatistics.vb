Imports Velsaza

' Statistics > 학교별 등록 현황: a student registered in the period counts under its school and grade.
Public Class MenuStatistics
    Implements IDisposable

    Public Sub New()
        Login() : CleanUp() : AddStudent("SchoolName='" & Tag & "'", "SchoolGrade='중2'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub StudentCountsUnderItsSchool()
        Dim frm As New frmStaList
        frm.StaDiv = frmStaList.StaKind.School
        Run(frm, "frmStaList_Load")
        Dim row As ListViewItem = Assert.Single(ItemsWith(Ctl(Of ListView)(frm, "lvList").Items, 0, Tag))
        Assert.Equal("중2", row.SubItems(1).Text)
        Assert.Equal("1", row.SubItems(2).Text)
    End Sub
End Class
