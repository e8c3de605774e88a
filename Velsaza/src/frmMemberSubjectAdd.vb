Imports NControlLibrary

''' <summary>
''' 수강 과목 등록: 진행 중인 과목(Subject)을 골라 Member_Subject에 넣고 수강생을 '정상'으로 둔다.
''' </summary>
Public Class frmMemberSubjectAdd
    Public MemberCode As String = ""

    Private Sub frmMemberSubjectAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only enrolments with Status '정상' or '연기' are read here, so a subject the student has
        ' already ended appears in the list again and can be re-enrolled.
        Dim dtMine As DataTable = fnMemberTable("SELECT Subject FROM Member_Subject WHERE Code=@Code AND Status IN ('정상', '연기')", "@Code", MemberCode)
        ' Only subjects with Status '진행' are offered. MemberCount counts every student's '정상'
        ' enrolment in that subject, so postponed enrolments are not counted. Inside the loop,
        ' quotes in a subject name are doubled so the DataTable.Select filter stays a valid
        ' expression.
        For Each r As DataRow In fnMemberTable("SELECT A.No, A.Subject, A.Class, A.Teacher, A.Price, A.PriceDiv, A.PriceNum, A.s_group, A.IsAutoPay, " & _
                                               "(SELECT COUNT(*) FROM Member_Subject B WHERE B.Subject=A.Subject AND B.Status='정상') AS MemberCount " & _
                                               "FROM Subject A WHERE A.Status='진행' ORDER BY A.Subject").Rows
            ' 이미 수강 중인 과목은 뺀다.
            If dtMine.Select("Subject='" & r("Subject").ToString.Replace("'", "''") & "'").Length > 0 Then Continue For
            With lvSubject.Items.Add(r("Subject").ToString)
                ' The whole DataRow rides in Tag so that btnOK can build the INSERT from it
                ' without querying again.
                .Tag = r
                .SubItems.Add(r("Class").ToString)
                .SubItems.Add(r("Teacher").ToString)
                .SubItems.Add(NPASS.FormatComma(r("Price")))
                ' The same PriceDiv flag later decides PriceNum and Uncollect in btnOK.
                .SubItems.Add(IIf(CBool(r("PriceDiv")), "횟수", "월별"))
                .SubItems.Add(r("MemberCount").ToString)
            End With
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If lvSubject.CheckedItems.Count = 0 Then MsgBox("등록할 수강 과목을 선택하세요.", MsgBoxStyle.Exclamation) : Exit Sub
        For Each itm As ListViewItem In lvSubject.CheckedItems
            Dim r As DataRow = CType(itm.Tag, DataRow)
            ' PriceNum is stored as 0 when PriceDiv is true and is copied otherwise. Uncollect
            ' gets the full Price only when PriceDiv is false and the pay date is today or
            ' earlier. For example, Price 150000 with yesterday's date gives 150000, and with
            ' tomorrow's date gives 0.
            fnMemberExec("INSERT INTO Member_Subject(Code, Status, Subject, SubjectIdx, Price, PriceNum, Teacher, Class, Uncollect, PayDate, RegDate, s_group, IsAutoPay, PriceDiv, SubjectMemo) " & _
                         "VALUES(@Code, '정상', @Subject, @SubjectIdx, @Price, @PriceNum, @Teacher, @Class, @Uncollect, @PayDate, GETDATE(), @s_group, @IsAutoPay, @PriceDiv, '')", _
                         "@Code", MemberCode, "@Subject", r("Subject"), "@SubjectIdx", r("No"), "@Price", r("Price"), "@PriceNum", IIf(CBool(r("PriceDiv")), 0, r("PriceNum")), _
                         "@Teacher", r("Teacher"), "@Class", r("Class"), "@Uncollect", IIf(dtpPayDate.Value.Date <= Now.Date And Not CBool(r("PriceDiv")), r("Price"), 0), _
                         "@PayDate", dtpPayDate.Value.Date, "@s_group", r("s_group"), "@IsAutoPay", r("IsAutoPay"), "@PriceDiv", r("PriceDiv"))
        Next
        ' Only a student in '미등록' or '퇴교' is switched to '정상'. Any other student status is left
        ' unchanged.
        fnMemberExec("UPDATE Member SET Status='정상' WHERE Code=@Code AND Status IN ('미등록', '퇴교')", "@Code", MemberCode)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
