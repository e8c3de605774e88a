''' <summary>
''' Picks a named colour. returnColor holds the name (for Color.FromName) when the result is OK.
''' </summary>
Public Class frmColorPicker

    Public returnColor As String = ""

    Private Sub frmColorPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each kc As KnownColor In [Enum].GetValues(GetType(KnownColor))
            Dim c As Color = Color.FromKnownColor(kc)
            ' Skips system colours and any with alpha below 255, so Transparent is left out and
            ' each listed name maps back through Color.FromName.
            If Not c.IsSystemColor AndAlso c.A = 255 Then lstColor.Items.Add(c.Name)
        Next
        If lstColor.Items.Count > 0 Then lstColor.SelectedIndex = 0
    End Sub

    Private Sub lstColor_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstColor.DrawItem
        ' An empty list can raise DrawItem with index -1.
        If e.Index < 0 Then Return
        e.DrawBackground()
        Dim name As String = lstColor.Items(e.Index).ToString
        Using b As New SolidBrush(Color.FromName(name))
            e.Graphics.FillRectangle(b, e.Bounds.X + 2, e.Bounds.Y + 2, 30, e.Bounds.Height - 4)
        End Using
        ' Starts at X+38: the 30-pixel swatch at X+2 plus a 6-pixel gap.
        TextRenderer.DrawText(e.Graphics, name, e.Font, New Point(e.Bounds.X + 38, e.Bounds.Y + 2), e.ForeColor)
        e.DrawFocusRectangle()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, lstColor.DoubleClick
        ' With no selection, returnColor stays unchanged and the dialog stays open.
        If lstColor.SelectedIndex < 0 Then Return
        returnColor = lstColor.SelectedItem.ToString
        ' On a modal form this closes it.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
