''' <summary>
''' 수강생 가족 한 명 (idx 0: 추가, 그 밖: Member_Family.no 수정)
''' </summary>
Public Class frmFamilyMemberAdd
    Public MemberCode As String = ""
    ''' <summary>
    ''' 0 means add a new row. A positive value is the Member_Family.no of the row to load and
    ''' update.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmFamilyMemberAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' When no member matches, txtName stays empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        If idx > 0 Then
            ' The column names, including f_realation, must match the table as written.
            For Each r As DataRow In fnMemberTable("SELECT * FROM Member_Family WHERE no=@idx", "@idx", idx).Rows
                cboRelation.Text = r("f_realation").ToString
                txtFamilyName.Text = r("f_name").ToString
                txtBirthday.Text = r("f_birthday").ToString
                ' The mobile number is stored as three dash-joined parts, for example
                ' "010-1234-5678". Only exactly three parts fill the fields; any other shape
                ' leaves them blank.
                Dim p() As String = r("f_mobile").ToString.Split("-")
                If p.Length = 3 Then cboMobile1.Text = p(0) : txtMobile2.Text = p(1) : txtMobile3.Text = p(2)
                txtJob.Text = r("f_job").ToString
                txtEmail.Text = r("f_email").ToString
                txtMemo.Text = r("f_memo").ToString
            Next
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtFamilyName.Text.Trim.Length = 0 Then MsgBox("성명을 입력하세요.", MsgBoxStyle.Exclamation) : txtFamilyName.Focus() : Exit Sub
        Dim strMobile As String = cboMobile1.Text & "-" & txtMobile2.Text & "-" & txtMobile3.Text
        ' With all three parts blank the joined value is just "--", which is stored as an empty
        ' string instead.
        If strMobile.Replace("-", "").Length = 0 Then strMobile = ""
        ' One parameter array serves both statements. The INSERT text does not use @idx, and the
        ' UPDATE text does not use @Code.
        Dim pa() As Object = {"@Code", MemberCode, "@f_realation", cboRelation.Text, "@f_name", txtFamilyName.Text.Trim, "@f_birthday", txtBirthday.Text, _
                              "@f_mobile", strMobile, "@f_job", txtJob.Text, "@f_email", txtEmail.Text, "@f_memo", txtMemo.Text, "@idx", idx}
        If idx = 0 Then
            fnMemberExec("INSERT INTO Member_Family(Code, f_realation, f_name, f_birthday, f_mobile, f_job, f_email, f_memo) " & _
                         "VALUES(@Code, @f_realation, @f_name, @f_birthday, @f_mobile, @f_job, @f_email, @f_memo)", pa)
        Else
            fnMemberExec("UPDATE Member_Family SET f_realation=@f_realation, f_name=@f_name, f_birthday=@f_birthday, f_mobile=@f_mobile, " & _
                         "f_job=@f_job, f_email=@f_email, f_memo=@f_memo WHERE no=@idx", pa)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
