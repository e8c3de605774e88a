Imports NControlLibrary

''' <summary>
''' 수강생의 포인트 적립/사용 내역(Member_Point).
''' </summary>
Public Class frmPrivatePointDepositList
    Public MemberCode As String = ""

    Private Sub frmPrivatePointDepositList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' The loop keeps the last matching row's name; with no match the name box stays empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        Dim total As Integer = 0
        ' Rows come newest first. Each RePoint is both listed and summed, so +500, +300 and -200
        ' give a total of 600.
        For Each r As DataRow In fnMemberTable("SELECT RegDate, RePoint, Reserve FROM Member_Point WHERE Code=@Code ORDER BY RegDate DESC", "@Code", MemberCode).Rows
            With lvPoint.Items.Add(CDate(r("RegDate")).ToString("yyyy-MM-dd HH:mm"))
                .SubItems.Add(NPASS.FormatComma(r("RePoint")))
                .SubItems.Add(r("Reserve").ToString)
                ' Negative amounts show in red.
                If CInt(r("RePoint")) < 0 Then .ForeColor = Color.Red
            End With
            total += CInt(r("RePoint"))
        Next
        txtTotal.Text = NPASS.FormatComma(total)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
