' Shared GDI+ routines that draw onto a print page's Graphics: a list control as a ruled table, a
' boxed text cell, a four-bar level graph read from a DataTable, and a dotted cut line with a
' label in its gap. The two shorter fnPrintTable overloads fill in defaults and chain down to the
' full one. All text goes through fnDrawString. Each routine catches its exceptions and passes
' them to DF.fnErrorReportNcontrol with a routine tag, so they are not rethrown to the caller.
Option Explicit On
Imports System.Drawing.Printing
Public Class DF_PRINT_PUBLIC
    Public Shared Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal lvList As VistaControls.VistaList, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngWidth As Single, ByVal sngRowHigh As Single)
        ' Defaults the outer border to the heavy pen.
        Call fnPrintTable(ev, lvList, sngStartX, sngStartY, sngWidth, sngRowHigh, True)
    End Sub
    Public Shared Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal lvList As VistaControls.VistaList, ByVal sngStartX As Single, ByVal sngStartY As Single, ByVal sngWidth As Single, ByVal sngRowHigh As Single, ByVal isBlodOutLineTF As Boolean)
        ' Defaults the first column to near alignment and adds nothing to the font sizes.
        fnPrintTable(ev, lvList, sngStartX, sngStartY, sngWidth, sngRowHigh, StringAlignment.Near, 0, isBlodOutLineTF)
    End Sub
    Public Shared Sub fnPrintTable(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, _
                            ByVal lvList As VistaControls.VistaList, _
                            ByVal sngStartX As Single, ByVal sngStartY As Single, _
                            ByVal sngWidth As Single, ByVal sngRowHigh As Single, _
                            ByVal strFirstColumnAgin As System.Drawing.StringAlignment, ByVal sngFontSizePlus As Single, ByVal isBlodOutLineTF As Boolean)
        ' An empty list draws nothing at all, not even the header row or the border.
        If lvList.Items.Count = 0 Then Exit Sub

        Dim sngRowY As Single
        Dim intColumn As Integer
        Dim penlight As Pen
        Dim penHard As Pen
        Dim rectBox As RectangleF
        Dim sngDrawHigh As Single
        Dim sngRadio As Single
        Dim sngBoxWidth As Single = 0
        Dim sngBoxX As Single = 0
        Dim sngBoxY As Single = 0 ' Rectangle용 변수
        Dim strTemp As String = ""
        ' Index 1 is the centered format used for header text. Index 3 is reused for every body
        ' cell, and its Alignment is reset per column below.
        Dim strFormat(3) As StringFormat

        sngRadio = 1
        intColumn = 0
        sngRowY = 0
        Dim rowStr As String = ""

        strFormat(0) = New StringFormat
        strFormat(1) = New StringFormat
        strFormat(2) = New StringFormat
        strFormat(3) = New StringFormat

        strFormat(1).Alignment = StringAlignment.Center
        strFormat(1).LineAlignment = StringAlignment.Center
        strFormat(2).Alignment = StringAlignment.Far
        strFormat(2).LineAlignment = StringAlignment.Center
        strFormat(3).Alignment = StringAlignment.Near
        strFormat(3).LineAlignment = StringAlignment.Center

        penlight = New Pen(Color.Black, 0.1)
        penlight.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        penHard = New Pen(Color.Black, 0.4)
        penHard.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        Dim intI As Integer
        Dim intJ As Integer
        Dim endr As System.Windows.Forms.ListViewItem

        ' Column widths in list pixels are summed so they can be scaled to the print width. For
        ' example, widths 100, 50 and 50 with sngWidth 400 give a ratio of 2, so the columns print
        ' 200, 100 and 100 wide.
        For intI = 0 To lvList.Columns.Count - 1
            intColumn = intColumn + lvList.Columns(intI).Width
        Next
        sngRadio = sngWidth / intColumn
        Try
            ' Total table height is one header row plus one row per item.
            sngDrawHigh = sngRowHigh * (lvList.Items.Count + 1) ' 첫줄 

            sngRowY = sngStartY
            sngBoxWidth = 0
            sngBoxX = 0
            For intI = 0 To lvList.Columns.Count - 1
                sngBoxWidth = lvList.Columns(intI).Width * sngRadio
                rowStr = lvList.Columns(intI).Text

                ' Zero-width columns get no text and no separator. They also add nothing to
                ' sngBoxX, so hidden columns take no space.
                If sngBoxWidth > 0 Then
                    rectBox = New RectangleF(sngStartX + sngBoxX, sngStartY, sngBoxWidth, sngRowHigh)

                    ' The font size is picked from the column width against the string's byte
                    ' count in the system default encoding, so characters that take more bytes
                    ' count as wider. For "ABCD" (4 bytes), a 10-wide box with a row height of at
                    ' least 5 gets 8pt. A 6-wide box fails 6.8 but passes 4.8 and gets 7pt.
                    ' Anything narrower gets 6pt, always plus sngFontSizePlus.
                    If sngBoxWidth > Text.Encoding.Default.GetByteCount(rowStr) * 1.7 And sngRowHigh >= 5 Then
                        fnDrawString(ev.Graphics, rowStr, New Font("굴림", 8 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rectBox, strFormat(1))
                    Else
                        If sngBoxWidth > (Text.Encoding.Default.GetByteCount(rowStr) * 1.2) Then
                            fnDrawString(ev.Graphics, rowStr, New Font("굴림", 7 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rectBox, strFormat(1))
                        Else
                            fnDrawString(ev.Graphics, rowStr, New Font("굴림", 6 + sngFontSizePlus, FontStyle.Bold, GraphicsUnit.Point), Brushes.Black, rectBox, strFormat(1))
                        End If
                    End If

                    ' A separator is drawn at the right edge of each visible column and runs the
                    ' full table height.
                    ev.Graphics.DrawLine(penlight, sngStartX + sngBoxX + sngBoxWidth, sngStartY, sngStartX + sngBoxX + sngBoxWidth, sngStartY + sngDrawHigh)
                End If
                sngBoxX = sngBoxX + sngBoxWidth
            Next

            sngRowY = 0
            ' This line sits half a unit above the line that the first loop pass draws at the same
            ' row boundary, so the header underline prints doubled. The loop then rules the bottom
            ' of every item row, and the last of these coincides with the border.
            ev.Graphics.DrawLine(penlight, sngStartX, CSng(sngStartY + sngRowHigh - 0.5), sngStartX + sngWidth, CSng(sngStartY + sngRowHigh - 0.5))
            For intI = 0 To lvList.Items.Count - 1
                sngRowY = sngRowY + sngRowHigh
                ev.Graphics.DrawLine(penlight, sngStartX, sngStartY + sngRowY, sngStartX + sngWidth, sngStartY + sngRowY)
            Next
            If isBlodOutLineTF Then
                ev.Graphics.DrawRectangle(penHard, sngStartX, sngStartY, sngWidth, sngDrawHigh)
            Else
                ev.Graphics.DrawRectangle(penlight, sngStartX, sngStartY, sngWidth, sngDrawHigh)
            End If


            Dim brushActive As SolidBrush
            brushActive = New SolidBrush(Color.Black)

            strFormat(3).LineAlignment = StringAlignment.Center

            ' Each item's row top comes from endr.Index, not a counter, so an item with index 0
            ' lands one row height below sngStartY, under the header.
            For Each endr In lvList.Items
                sngBoxWidth = 0
                sngBoxX = 0

                For intJ = 0 To lvList.Columns.Count - 1
                    sngBoxWidth = lvList.Columns(intJ).Width * sngRadio
                    ' Each item needs a subitem for every column. Otherwise the index throws, and
                    ' the Catch ends drawing at that cell.
                    rowStr = endr.SubItems(intJ).Text

                    ' A single brush is recoloured per cell with the subitem's ForeColor rather
                    ' than creating one brush per cell.
                    brushActive.Color = endr.SubItems(intJ).ForeColor

                    ' Only the first column takes the caller's alignment. The other columns follow
                    ' the list column's TextAlign, and any value other than Center, Left or Right
                    ' falls back to centered.
                    If intJ = 0 Then
                        strFormat(3).Alignment = strFirstColumnAgin
                    Else
                        Select Case lvList.Columns(intJ).TextAlign
                            Case System.Windows.Forms.HorizontalAlignment.Center
                                strFormat(3).Alignment = StringAlignment.Center
                            Case System.Windows.Forms.HorizontalAlignment.Left
                                strFormat(3).Alignment = StringAlignment.Near
                            Case System.Windows.Forms.HorizontalAlignment.Right
                                strFormat(3).Alignment = StringAlignment.Far
                            Case Else
                                strFormat(3).Alignment = StringAlignment.Center
                        End Select
                    End If

                    If sngBoxWidth > 0 Then
                        rectBox = New RectangleF(sngStartX + sngBoxX, sngStartY + ((endr.Index + 1) * sngRowHigh), sngBoxWidth, sngRowHigh)

                        ' Same width test as the header, but body text steps 8, 6 and 5pt in a
                        ' different face.
                        If sngBoxWidth > Text.Encoding.Default.GetByteCount(rowStr) * 1.7 And sngRowHigh >= 5 Then
                            fnDrawString(ev.Graphics, rowStr, New Font("돋움체", 8 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brushActive, rectBox, strFormat(3))
                        Else
                            If sngBoxWidth > Text.Encoding.Default.GetByteCount(rowStr) * 1.2 Then
                                fnDrawString(ev.Graphics, rowStr, New Font("돋움체", 6 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brushActive, rectBox, strFormat(3))


                            Else
                                fnDrawString(ev.Graphics, rowStr, New Font("돋움체", 5 + sngFontSizePlus, FontStyle.Regular, GraphicsUnit.Point), brushActive, rectBox, strFormat(3))

                            End If
                        End If
                        ' The x offset advances only for visible columns. Zero-width ones would
                        ' add nothing anyway, so the body stays aligned with the header.
                        sngBoxX = sngBoxX + sngBoxWidth

                    End If

                Next
            Next

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintTable", ex)
        End Try
    End Sub
    Public Shared Sub fnPrintStringWithOutLine(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal strText As String, ByVal enFont As Font, ByVal clTextColor As Brush, ByVal sngPoxX As Single, ByVal sngPoxY As Single, ByVal sngWidth As Single, ByVal sngHeight As Single, ByVal enAlign As StringFormat)
        Dim fntText As Font = enFont
        Dim align As StringFormat = enAlign
        Dim penLine As Pen = New Pen(Color.Black, 0.1)
        penLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        Try
            ' The border is drawn 0.2 above the text box and 0.1 taller. The text box is converted
            ' with CInt, which rounds half to even (10.5 becomes 10, 11.5 becomes 12), so the text
            ' can sit up to half a unit off the border.
            ev.Graphics.DrawRectangle(penLine, sngPoxX, CSng(sngPoxY - 0.2), sngWidth, CSng(sngHeight + 0.1))
            fnDrawString(ev.Graphics, strText, fntText, clTextColor, New Rectangle(CInt(sngPoxX), CInt(sngPoxY), CInt(sngWidth), CInt(sngHeight)), align)
        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("fnPrintStringWithOutLine", ex)
        End Try
    End Sub
    Private Shared Sub fnPrintLevelGraph(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal dtTable As System.Data.DataTable, ByVal intStartX As Single, ByVal intStartY As Single, ByVal sngWidth As Single, ByVal sngHigh As Single)

        Dim sngBasicPoxY As Single
        Dim sngBarWidth As Single
        Dim sngPerHigh As Single
        Dim i As Integer
        Dim j As Integer
        Dim strTemp As String
        Dim penLine As Pen
        Dim fntText As Font
        Dim strformat As StringFormat

        ' The baseline sits 10 units above the frame's bottom edge and is inset 10 from each side.
        ' Bars are spaced 15 apart, and each level step is 6 units tall.
        sngBasicPoxY = intStartY + sngHigh - 10
        sngBarWidth = 15
        sngPerHigh = 6


        penLine = New Pen(Color.Black, 0.1)
        penLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        fntText = New Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point)

        strformat = New StringFormat
        strformat.Alignment = StringAlignment.Center
        strformat.LineAlignment = StringAlignment.Center

        Try
            ev.Graphics.DrawRectangle(penLine, intStartX, intStartY, sngWidth, sngHigh)
            ev.Graphics.DrawLine(penLine, (intStartX + 10), sngBasicPoxY, (intStartX + sngWidth - 10), sngBasicPoxY)

            Dim sngreal As Single = 0
            Dim intTemp As Integer = 0
            strTemp = ""

            ' Reads table rows 1 to 4, skipping row 0, so the table needs at least five rows.
            ' Column 0 is the label and column 1 a numeric level. A bar's height is (level − 1) ×
            ' 6, so level 1 draws a zero-height bar and level 4 one of 18 units, growing up from
            ' the baseline.
            For i = 0 To 3 '4단위 실험결과 크기표시
                strTemp = dtTable.Rows(i + 1).Item(0).ToString
                intTemp = CInt(CDbl(dtTable.Rows(i + 1).Item(1).ToString) - 1)
                ev.Graphics.FillRectangle(Brushes.Black, intStartX + 15 + (sngBarWidth * i), sngBasicPoxY - (intTemp * sngPerHigh), 3, intTemp * sngPerHigh)
                ' The label is centered on a point 1 unit right of the bar's left edge and 5 below
                ' the baseline.
                fnDrawString(ev.Graphics, strTemp, fntText, Brushes.Black, intStartX + 15 + (sngBarWidth * i) + 1, sngBasicPoxY + 5, strformat)
            Next

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintLevelGraph", ex)
        End Try
    End Sub

    ' [Last Update : 2007.07.01]


    ' - 절취선 그리기　(통합)
    ' sngStartX : 그리기 시작 X 좌표
    ' sngStartY : 그리기 시작 Y 좌표
    ' sngLong   : 절취선의 총 길이
    ' isUpDown  : True/False - 세로/가로
    Public Shared Sub fnPrintCutLine(ByVal ev As System.Drawing.Printing.PrintPageEventArgs, ByVal sngStartX As Single, ByVal sngStartY As Single, _
        ByVal sngLong As Single, ByVal isUpDown As Boolean)
        ' Font and dotted pen for the cut line, with its text centered in a small box.
        Dim fntText As New Font("굴림", 9, FontStyle.Regular, GraphicsUnit.Point)
        Dim penLine As New Pen(Color.Black, 0.1)

        penLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot

        Dim strformat As New StringFormat
        strformat.Alignment = StringAlignment.Center
        strformat.LineAlignment = StringAlignment.Center

        Try
            ' Both orientations leave a 12-unit gap centered on the midpoint and place the label
            ' there. With sngLong 100, the segments cover offsets 0 to 44 and 56 to 100. The
            ' vertical label box is 4 wide and 12 tall, while the horizontal one is 12 wide and 4
            ' tall and gets no StringFormat.
            If isUpDown = True Then
                ' 세로로 자를 때
                ev.Graphics.DrawLine(penLine, sngStartX, sngStartY, sngStartX, sngStartY + (sngLong / 2 - 6))
                ev.Graphics.DrawLine(penLine, sngStartX, sngStartY + (sngLong / 2 + 6), sngStartX, sngStartY + sngLong)
                ' The Single coordinates are converted implicitly to the Integer fields of
                ' Rectangle, so the label box snaps to whole units.
                fnDrawString(ev.Graphics, "절취선", fntText, Brushes.Black, New Rectangle(sngStartX - 2, sngStartY + (sngLong / 2 - 6), 4, 12), strformat)
            Else
                ' 가로로 자를 때
                ev.Graphics.DrawLine(penLine, sngStartX, sngStartY, sngStartX + (sngLong / 2 - 6), sngStartY)
                ev.Graphics.DrawLine(penLine, sngStartX + (sngLong / 2 + 6), sngStartY, sngStartX + sngLong, sngStartY)
                fnDrawString(ev.Graphics, "절취선", fntText, Brushes.Black, New Rectangle(sngStartX + (sngLong / 2 - 6), sngStartY - 1.5, 12, 4))
            End If

        Catch ex As Exception
            Call DF.fnErrorReportNcontrol("sbPrintTable", ex)
        End Try
    End Sub

End Class
