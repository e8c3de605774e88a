Imports Velsaza

' Tools > 학년 일괄 이동: students of one grade move to the next.
Public Class MenuToolMove
    Implements IDisposable

    Public Sub New()
        ' The test student is put in grade MT1, so a move from MT1 should reach that row.
        Login() : CleanUp() : AddStudent("SchoolGrade='MT1'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp()
    End Sub

    <Fact>
    Public Sub GradeMovesToTheNext()
        Dim frm As New frmToolMove
        frm.MoveDiv = frmToolMove.MoveKind.GradeMove
        Run(frm, "frmToolMove_Load")
        Ctl(Of ComboBox)(frm, "cboFrom").Text = "MT1"
        Ctl(Of ComboBox)(frm, "cboTo").Text = "MT2"
        ' Apply returns a count, expected to be 1 for the one student in MT1. The grade is then
        ' read back from Member.
        Assert.Equal(1, CInt(Run(frm, "Apply")))
        Assert.Equal("MT2", CStr(Sql("SELECT SchoolGrade FROM Member WHERE Code=" & Code)))
    End Sub
End Class
