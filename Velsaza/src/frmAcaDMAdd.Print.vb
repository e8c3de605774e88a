Imports System.Drawing.Printing

''' <summary>
''' OK prints the academy's sender label (zip, address, name) on every label of the chosen sheet,
''' as many sheets as txtPrintNum says, to the default printer.
''' </summary>
Partial Public Class frmAcaDMAdd

    Dim PagesLeft As Integer = 0

    ''' <summary>Columns, rows and label size (mm) of the sheet cboClass names.</summary>
    Private Sub SheetLayout(ByRef cols As Integer, ByRef rows As Integer, ByRef w As Single, ByRef h As Single)
        Select Case cboClass.SelectedIndex
            Case 1 : cols = 2 : rows = 9 : w = 100 : h = 30
            Case 2 : cols = 3 : rows = 8 : w = 72 : h = 21.1
            Case Else : cols = 2 : rows = 6 : w = 100 : h = 45
        End Select
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' btnOK closes the dialog (DialogResult OK) unless a check below keeps it open.
        Me.DialogResult = DialogResult.None
        If Not IsNumeric(txtPrintNum.Text) OrElse CInt(txtPrintNum.Text) < 1 Then
            MsgBox("출력매수를 입력하세요.", MsgBoxStyle.Exclamation)
            txtPrintNum.Focus()
            Exit Sub
        End If
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim pd As New PrintDocument
        pd.DocumentName = Me.Text
        pd.DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
        AddHandler pd.PrintPage, AddressOf PrintLabels
        PagesLeft = CInt(txtPrintNum.Text)
        Try
            pd.Print()
            COMMONFUNCTION.fnAddWorking("학원 라벨 출력(" & txtPrintNum.Text & "매)")
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    ''' <summary>Millimetres in the printer's units (hundredths of an inch).</summary>
    Private Shared Function U(ByVal mm As Single) As Single
        Return mm / 25.4F * 100
    End Function

    Private Sub PrintLabels(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim cols, rows As Integer
        Dim w, h As Single
        SheetLayout(cols, rows, w, h)
        Dim left As Single = (210 - cols * w) / 2
        Dim top As Single = (297 - rows * h) / 2
        Using fSmall As New Font("굴림", 9), fName As New Font("굴림", 11, FontStyle.Bold)
            For r As Integer = 0 To rows - 1
                For c As Integer = 0 To cols - 1
                    Dim x As Single = left + c * w + 4
                    Dim y As Single = top + r * h + 3
                    e.Graphics.DrawString(txtZip.Text, fSmall, Brushes.Black, U(x), U(y))
                    e.Graphics.DrawString(txtAddress1.Text, fSmall, Brushes.Black, U(x), U(y + 5))
                    e.Graphics.DrawString(txtAddress2.Text, fSmall, Brushes.Black, U(x), U(y + 9))
                    e.Graphics.DrawString(txtAcaName.Text, fName, Brushes.Black, U(x), U(y + h - 10))
                Next
            Next
        End Using
        PagesLeft -= 1
        e.HasMorePages = PagesLeft > 0
    End Sub
End Class
