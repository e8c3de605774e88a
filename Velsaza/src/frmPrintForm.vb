Imports System.Drawing.Printing

''' <summary>
''' 수강증(학생 카드) 출력: 학원명, 학생번호, 학생명, 사진, 수강 과목을 카드 크기로 그린다.
''' </summary>
Public Class frmPrintForm
    ''' <summary>
    ''' Both the name lookup at Load and the subject query at print time filter on this code.
    ''' </summary>
    Public MemberCode As String = ""
    Dim WithEvents pd As New PrintDocument
    Dim dtSubject As DataTable

    Private Sub frmPrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCode.Text = MemberCode
        ' The loop keeps the last matching row's name. If no member has this code, the name box
        ' stays empty.
        For Each r As DataRow In fnMemberTable("SELECT Name FROM Member WHERE Code=@Code", "@Code", MemberCode).Rows
            txtName.Text = r("Name").ToString
        Next
        chkPhoto.Checked = True : chkSubject.Checked = True
        pd.DocumentName = "수강증"
    End Sub

    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs) Handles pd.PrintPage
        ' Subjects are read again at every PrintPage, so a preview followed by printing queries
        ' twice and prints the list as it is at that moment. Only rows whose Status is 정상 are
        ' listed.
        dtSubject = fnMemberTable("SELECT Subject FROM Member_Subject WHERE Code=@Code AND Status='정상'", "@Code", MemberCode)
        Dim g As Graphics = ev.Graphics
        ' 좌표는 mm, 그리기는 포인트(Mono의 인쇄 그래픽은 글자를 PageUnit과 상관없이 포인트로 놓는다).
        g.PageUnit = GraphicsUnit.Point
        ' K turns millimetres into points: 72 points per inch over 25.4 mm per inch. The card is
        ' an 86 by 54 mm frame placed 15 mm from the page corner.
        Const K As Single = 72.0F / 25.4F
        Dim x As Single = 15 * K, y As Single = 15 * K
        g.DrawRectangle(VARS.PEN_TABLE_OUTLINE, x, y, 86 * K, 54 * K)
        g.DrawString(VARS.ACADEMY_NAME & " 수강증", VARS.PRINT_TABLE_TITLE_FONT, Brushes.Black, x + 3 * K, y + 3 * K)
        If chkPhoto.Checked Then
            Dim img As Image = MEMBERSTATUS.ReturnMemberPhoto(MemberCode)
            g.DrawRectangle(VARS.PEN_TABLE_INLINE, x + 3 * K, y + 12 * K, 24 * K, 30 * K)
            ' The photo frame is drawn even when there is no image. An image is stretched to fill
            ' the 24 by 30 mm box.
            If img IsNot Nothing Then g.DrawImage(img, x + 3 * K, y + 12 * K, 24 * K, 30 * K)
        End If
        g.DrawString("학생번호: " & txtCode.Text, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 30 * K, y + 14 * K)
        g.DrawString("학 생 명: " & txtName.Text, VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, x + 30 * K, y + 20 * K)
        If chkSubject.Checked Then
            Dim subjects As New List(Of String)
            For Each r As DataRow In dtSubject.Rows : subjects.Add(r("Subject").ToString) : Next
            ' Subjects are joined with commas and laid out in a 54 by 16 mm rectangle. A long list
            ' wraps inside it and is clipped at its bottom instead of running off the card.
            g.DrawString("수강과목: " & String.Join(", ", subjects.ToArray), VARS.PRINT_TABLE_CONTENTS_FONT, Brushes.Black, New RectangleF(x + 30 * K, y + 26 * K, 54 * K, 16 * K))
        End If
        g.DrawString(Now.ToShortDateString, VARS.PRINT_FOOTER_FONT, Brushes.Black, x + 30 * K, y + 46 * K)
        ev.HasMorePages = False
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim frm As New PrintPreviewDialog
        frm.Document = pd
        ' Preview and print share the same pd, so both go through pd_PrintPage.
        frm.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If PrinterSettings.InstalledPrinters.Count = 0 Then MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        pd.Print()
        fnAddWorking("수강증 출력(" & MemberCode & ")")
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
