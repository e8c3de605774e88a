Imports System.Reflection
Imports Velsaza

' A student as the registration (CallMemberRegisterData) stores one, opened in the screens that read it back.
Public Class RegisteredStudentScreens
    Implements IDisposable

    Private Const NewCode As String = "99091"

    Public Sub New()
        Login() : Dispose()
        Dim register As MethodInfo = App.GetType("Velsaza.COMMONFUNCTION").GetMethod("CallMemberRegisterData", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static)
        Assert.True(CBool(register.Invoke(Nothing, New Object() {NewCode, "미등록", Tag, "", "", "남자", 0, "", "양력", "", "010-7171-0091", "010-7171-0092", "",
                                                               "", "", "", -1, "", "", "", "", "", "", "", "", "", "", Now, "", "", "", False})))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM Member WHERE Code='" & NewCode & "'; DELETE FROM Member_EtcInfo WHERE Code='" & NewCode & "'; DELETE FROM Member_TimeTable WHERE Code='" & NewCode & "'")
    End Sub

    <Fact>
    Public Sub CounselAddLoadsForANewStudent()
        ' The registration writes no counsel date: the form's load reads one (and, with no counsel yet, shrinks to 512).
        Dim frm As New frmCounselAdd
        frm.MemberCode = NewCode
        Run(frm, "frmCounselAdd_Load")
        Assert.Equal(512, frm.Height)
    End Sub
End Class
