''' <summary>
''' Bar charts of the monthly statistics (frmMStaMember): one group of bars per month, one bar
''' per series, drawn into the picture box's image with the values' unit on the scale.
''' </summary>
Public Module GRAPH

    ''' <summary>
    ''' Series s uses color s Mod 6, so a seventh series repeats the first color in both the legend
    ''' and the bars.
    ''' </summary>
    ReadOnly SeriesColors() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Gray}

    ''' <summary>Side-by-side bars: points(row, series) for nRows months and nPanels series.</summary>
    Public Sub DrowBarGraph(ByVal nRows As Integer, ByVal nPanels As Integer, ByVal points(,) As Integer, ByVal labels() As String, _
                            ByVal legends() As String, ByVal pb As PictureBox, ByVal nMax As Integer, ByVal sUnit As String)
        Draw(nRows, nPanels, points, labels, legends, pb, nMax, sUnit, False, False)
    End Sub

    ''' <summary>Stacked bars; with bShowSum the total is written over each bar.</summary>
    Public Sub DrowSumBarGraph(ByVal nRows As Integer, ByVal nPanels As Integer, ByVal points(,) As Integer, ByVal labels() As String, _
                               ByVal legends() As String, ByVal pb As PictureBox, ByVal nMax As Integer, ByVal sUnit As String, ByVal bShowSum As Boolean)
        Draw(nRows, nPanels, points, labels, legends, pb, nMax, sUnit, True, bShowSum)
    End Sub

    Private Sub Draw(ByVal nRows As Integer, ByVal nPanels As Integer, ByVal points(,) As Integer, ByVal labels() As String, ByVal legends() As String, _
                     ByVal pb As PictureBox, ByVal nMax As Integer, ByVal sUnit As String, ByVal bStack As Boolean, ByVal bShowSum As Boolean)
        ' The bitmap is at least 100 by 100 pixels. The plot leaves 50 pixels on the left for the
        ' scale and 30 above and below for the legend and month labels.
        Dim w As Integer = Math.Max(pb.ClientSize.Width, 100), h As Integer = Math.Max(pb.ClientSize.Height, 100)
        Dim bmp As New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(bmp), f As New Font("굴림", 8)
            g.Clear(Color.White)
            Dim left As Integer = 50, top As Integer = 30, bottom As Integer = h - 30
            Dim plotH As Integer = bottom - top
            ' A zero or negative maximum becomes 1, so the bar heights below never divide by zero.
            If nMax <= 0 Then nMax = 1
            g.DrawLine(Pens.Black, left, top, left, bottom)
            g.DrawLine(Pens.Black, left, bottom, w - 10, bottom)
            For i As Integer = 0 To 4
                Dim y As Integer = bottom - plotH * i \ 4
                g.DrawLine(Pens.LightGray, left + 1, y, w - 10, y)
                ' Five scale labels mark quarters of nMax, rounded by CInt to even: nMax 10 gives
                ' 0, 2, 5, 8 and 10.
                g.DrawString(CInt(nMax * i / 4) & sUnit, f, Brushes.Black, 2, y - 6)
            Next
            For s As Integer = 0 To nPanels - 1
                ' Legend entries sit 80 pixels apart along the top, so legends needs at least
                ' nPanels entries.
                g.FillRectangle(New SolidBrush(SeriesColors(s Mod SeriesColors.Length)), left + s * 80, 8, 10, 10)
                g.DrawString(legends(s), f, Brushes.Black, left + s * 80 + 12, 6)
            Next
            ' Returning before groupW avoids dividing by nRows, and the Using block still disposes
            ' the graphics and font.
            If nRows = 0 Then pb.Image = bmp : Exit Sub
            Dim groupW As Single = CSng(w - 10 - left) / nRows
            ' For a 450-pixel width and 3 months, groupW is 130; stacked bars are 78 wide, while
            ' two side-by-side series get 52 each.
            Dim barW As Single = IIf(bStack, groupW * 0.6F, groupW * 0.8F / Math.Max(nPanels, 1))
            For r As Integer = 0 To nRows - 1
                Dim x As Single = left + r * groupW + groupW * 0.1F
                Dim yBase As Single = bottom, total As Integer = 0
                For s As Integer = 0 To nPanels - 1
                    ' Heights scale plotH by value over nMax with floating division, so a value
                    ' equal to nMax reaches the top gridline.
                    Dim bh As Single = CSng(plotH * points(r, s) / nMax)
                    Dim brush As New SolidBrush(SeriesColors(s Mod SeriesColors.Length))
                    If bStack Then
                        g.FillRectangle(brush, x, yBase - bh, barW, bh)
                        yBase -= bh
                    Else
                        ' Each series is offset by one bar width, and drawing barW - 1 wide leaves
                        ' a one-pixel gap between bars.
                        g.FillRectangle(brush, x + s * barW, bottom - bh, barW - 1, bh)
                    End If
                    total += points(r, s)
                Next
                ' In stacked mode yBase has risen to the top of the stack, so the total is written
                ' just above it.
                If bShowSum Then g.DrawString(total.ToString, f, Brushes.Black, x, yBase - 12)
                g.DrawString(labels(r), f, Brushes.Black, x, bottom + 4)
            Next
        End Using
        pb.Image = bmp
    End Sub
End Module
