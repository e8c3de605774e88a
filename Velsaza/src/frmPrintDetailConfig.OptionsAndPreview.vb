Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class frmPrintDetailConfig

    ' Title background, subtitle background, outline and inline colours of each theme (index 1..9 of cboTheme).
    Shared ReadOnly ThemeColors()() As Color = {Nothing, New Color() {Color.White, Color.White, Color.Black, Color.Black}, _
        New Color() {Color.LightCoral, Color.MistyRose, Color.DarkRed, Color.IndianRed}, New Color() {Color.SandyBrown, Color.PeachPuff, Color.Chocolate, Color.Peru}, _
        New Color() {Color.Khaki, Color.LemonChiffon, Color.DarkGoldenrod, Color.Goldenrod}, New Color() {Color.DarkSeaGreen, Color.Honeydew, Color.DarkGreen, Color.SeaGreen}, _
        New Color() {Color.PaleTurquoise, Color.LightCyan, Color.DarkCyan, Color.CadetBlue}, New Color() {Color.LightSteelBlue, Color.AliceBlue, Color.Navy, Color.SteelBlue}, _
        New Color() {Color.Pink, Color.LavenderBlush, Color.MediumVioletRed, Color.PaleVioletRed}, New Color() {Color.Silver, Color.Gainsboro, Color.DimGray, Color.Gray}}

    ''' <summary>The per-document options, kept in the registry under PRINT_OPT_ + the control's name.</summary>
    Private Function OptionControls() As List(Of Control)
        ' Walks the whole control tree from the form down, so option boxes inside group boxes or
        ' tab pages are found too. Load reads and btnOK writes over this same list, which keeps
        ' their PRINT_OPT_ keys matched.
        Dim list As New List(Of Control)
        AddOptionControls(Me, list)
        Return list
    End Function

    ''' <summary>
    ''' Adds each CheckBox or RadioButton whose name starts with chkCom, chkExt, chkBill or rdo,
    ''' then recurses into every child whether or not it matched. Boxes with other names, such as
    ''' chkIsPrintMargin or chkPrintTitleBold, are left out and are stored under their own keys. The
    ''' rdoLang buttons and chkComPrintDate/chkComAcaName match the prefixes, so they are stored
    ''' here as well.
    ''' </summary>
    Private Sub AddOptionControls(ByVal c As Control, ByVal list As List(Of Control))
        For Each child As Control In c.Controls
            If (TypeOf child Is CheckBox OrElse TypeOf child Is RadioButton) AndAlso (child.Name.StartsWith("chkCom") _
               OrElse child.Name.StartsWith("chkExt") OrElse child.Name.StartsWith("chkBill") OrElse child.Name.StartsWith("rdo")) Then list.Add(child)
            AddOptionControls(child, list)
        Next
    End Sub

    Private Sub frmPrintDetailConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Dim fonts As New List(Of String)
        For Each ff As FontFamily In New System.Drawing.Text.InstalledFontCollection().Families
            fonts.Add(ff.Name)
        Next
        ' Clear comes before AddRange so that each of the five font lists holds only the installed
        ' families. SetFont later writes the stored face into Text, and that face need not be in
        ' the list.
        For Each cbo As ComboBox In New ComboBox() {cboPrintTitleFont, cboTableTitleFont, cboTableSubTitleFont, cboTableContentsFont, cboPrintFooterFont}
            cbo.Items.Clear()
            cbo.Items.AddRange(fonts.ToArray)
        Next
        ShowSettings()
        ' Runs after ShowSettings, so a stored PRINT_OPT_ value overrides what ShowSettings put
        ' into the same control. This matters for chkComPrintDate, chkComAcaName and the language
        ' buttons.
        For Each c As Control In OptionControls()
            ' The Nothing default is tested, so a control whose key was never written keeps its
            ' designer state. btnOK writes True/False for every control in the list, and CBool
            ' turns that back into a Boolean.
            Dim v As Object = rk.GetValue("PRINT_OPT_" & c.Name, Nothing)
            If v IsNot Nothing Then
                ' btnOK writes every radio button's state, so each group has one True value.
                ' Setting it checks that button and unchecks its siblings, and the False values
                ' change nothing further.
                If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = CBool(v) Else CType(c, RadioButton).Checked = CBool(v)
            End If
        Next
        ' The current box text is the fallback, so a key that was never written keeps the designer
        ' text.
        txtNoticeMent.Text = CStr(rk.GetValue("PRINT_OPT_txtNoticeMent", txtNoticeMent.Text))
        txtBillMent.Text = CStr(rk.GetValue("PRINT_OPT_txtBillMent", txtBillMent.Text))
        txtPrintDocTitle.Text = CStr(rk.GetValue("PRINT_OPT_txtPrintDocTitle", txtPrintDocTitle.Text))
        ' A loaded value equal to the designer value raises no CheckedChanged. These three calls
        ' therefore bring the dependent boxes' Enabled state into line with the loaded values in
        ' every case. They read only the controls, not sender, so passing Nothing works.
        rdoExtNotice_CheckedChanged(Nothing, Nothing)
        rdoBillLayout_CheckedChanged(Nothing, Nothing)
        chkIsPrintMargin_CheckedChanged(Nothing, Nothing)
        ' Until here UpdatePreview returns at once, so the font combos and bold boxes that
        ' ShowSettings filled did not redraw the preview. The explicit call that follows draws it
        ' once, with everything loaded.
        IsFormLoad = True
        UpdatePreview(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Puts a Font into its three controls. CInt rounds the size to whole points with banker's
    ''' rounding, so 10.5 shows as 10 and 11.5 as 12.
    ''' </summary>
    Private Sub SetFont(ByVal cboFont As ComboBox, ByVal cboSize As ComboBox, ByVal chkBold As CheckBox, ByVal f As Font)
        cboFont.Text = f.Name
        cboSize.Text = CInt(f.SizeInPoints).ToString
        chkBold.Checked = f.Bold
    End Sub

    ''' <summary>
    ''' Reverse of SetFont. An empty face falls back to 돋움체. Val reads the leading number of the
    ''' size text, so "12pt" gives 12 and "" or "abc" give 0, and Math.Max then lifts anything below
    ''' 6 to 6. Style is only Bold or Regular, so italic or underline in a stored font is dropped.
    ''' </summary>
    Private Function GetFont(ByVal cboFont As ComboBox, ByVal cboSize As ComboBox, ByVal chkBold As CheckBox) As Font
        Return New Font(If(cboFont.Text.Length = 0, "돋움체", cboFont.Text), CSng(Math.Max(Val(cboSize.Text), 6)), If(chkBold.Checked, FontStyle.Bold, FontStyle.Regular))
    End Function

    ''' <summary>
    ''' Copies the shared PRINT_ fonts, brushes, pens, margins and print items into the controls.
    ''' LoadOptions and btnOK are what fill those variables.
    ''' </summary>
    Private Sub ShowSettings()
        SetFont(cboPrintTitleFont, cboPrintTitleFontSize, chkPrintTitleBold, PRINT_TITLE_FONT)
        SetFont(cboTableTitleFont, cboTableTitleFontSize, chkTableTitleBold, PRINT_TABLE_TITLE_FONT)
        SetFont(cboTableSubTitleFont, cboTableSubTitleFontSize, chkTableSubTitleBold, PRINT_TABLE_SUBTITLE_FONT)
        SetFont(cboTableContentsFont, cboTableContentsFontSize, chkTableContentsBold, PRINT_TABLE_CONTENTS_FONT)
        ' A new, unattached CheckBox takes the footer's Bold flag and is then discarded. GetFont
        ' is handed a fresh unchecked box in the same way, so the footer font always comes back
        ' Regular.
        SetFont(cboPrintFooterFont, cboPrintFooterFontSize, New CheckBox, PRINT_FOOTER_FONT)
        colTableTitleBackground.BackColor = BRUSH_TABLE_TITLE.Color
        colTableSubTitleBackground.BackColor = BRUSH_TABLE_SUBTITLE.Color
        colTableOutLineColor.BackColor = PEN_TABLE_OUTLINE.Color
        colTableInLineColor.BackColor = PEN_TABLE_INLINE.Color
        chkIsPrintMargin.Checked = PRINT_MARGIN
        txtMarginTop.Text = PRINT_MARGIN_TOP : txtMarginLeft.Text = PRINT_MARGIN_LEFT
        chkIsHorizonMargin.Checked = PRINT_HORIZON
        txtHorizonMarginTop.Text = PRINT_HORIZON_TOP : txtHorizonMarginLeft.Text = PRINT_HORIZON_LEFT
        chkComPrintDate.Checked = PRINT_OR_NOT_DATE
        chkComAcaName.Checked = PRINT_OR_NOT_ACANAME
        ' Only the exact string Kor selects Korean. Any other value, including an empty one,
        ' selects English.
        rdoLangKorean.Checked = (PRINT_LANG = "Kor") : rdoLangEnglish.Checked = Not rdoLangKorean.Checked
        ' Index 0 is the no-theme entry and cboTheme_SelectedIndexChanged ignores it, so the
        ' colours set above stay.
        cboTheme.SelectedIndex = 0
    End Sub

    ''' <summary>At start (MAIN): the fonts, colours and print items btnOK keeps in the registry, into VARS.</summary>
    Public Shared Sub LoadOptions()
        ' PRINT_FONTS holds five name,size,style entries joined by |, as btnOK writes them.
        ' Splitting an empty string gives one element, so with nothing stored, or with any other
        ' count, the current fonts are kept.
        Dim f() As String = CStr(rk.GetValue("PRINT_FONTS", "")).Split("|"c)
        If f.Length = 5 Then
            Dim fonts(4) As Font
            For i As Integer = 0 To 4
                Dim v() As String = f(i).Split(","c)
                ' Style is the integer of FontStyle, so "바탕체,18,0" gives an 18-point regular font
                ' and a trailing 1 gives bold.
                fonts(i) = New Font(v(0), CSng(Val(v(1))), CType(CInt(v(2)), FontStyle))
            Next
            PRINT_TITLE_FONT = fonts(0) : PRINT_TABLE_TITLE_FONT = fonts(1) : PRINT_TABLE_SUBTITLE_FONT = fonts(2)
            PRINT_TABLE_CONTENTS_FONT = fonts(3) : PRINT_FOOTER_FONT = fonts(4)
        End If
        ' Four ARGB integers in the order title background, subtitle background, outline, inline.
        ' The pen widths 0.4 and 0.1 are the same ones btnOK uses, so the outline stays heavier
        ' than the inner lines.
        Dim c() As String = CStr(rk.GetValue("PRINT_COLORS", "")).Split(","c)
        If c.Length = 4 Then
            BRUSH_TABLE_TITLE = New SolidBrush(Color.FromArgb(CInt(c(0)))) : BRUSH_TABLE_SUBTITLE = New SolidBrush(Color.FromArgb(CInt(c(1))))
            PEN_TABLE_OUTLINE = New Pen(Color.FromArgb(CInt(c(2))), 0.4) : PEN_TABLE_INLINE = New Pen(Color.FromArgb(CInt(c(3))), 0.1)
        End If
        Dim p() As String = CStr(rk.GetValue("PRINT_ITEMS", "")).Split(","c)
        ' On a single-line If every colon-separated statement belongs to Then, so all three items
        ' are set only when exactly three parts were stored.
        If p.Length = 3 Then PRINT_OR_NOT_DATE = CBool(p(0)) : PRINT_OR_NOT_ACANAME = CBool(p(1)) : PRINT_LANG = p(2)
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        ' Turning IsFormLoad off keeps each font or theme change below from redrawing the preview.
        ' It is turned back on at the end, followed by a single redraw.
        IsFormLoad = False
        SetFont(cboPrintTitleFont, cboPrintTitleFontSize, chkPrintTitleBold, New Font("바탕체", 18))
        SetFont(cboTableTitleFont, cboTableTitleFontSize, chkTableTitleBold, New Font("바탕체", 11))
        SetFont(cboTableSubTitleFont, cboTableSubTitleFontSize, chkTableSubTitleBold, New Font("바탕체", 10))
        SetFont(cboTableContentsFont, cboTableContentsFontSize, chkTableContentsBold, New Font("돋움체", 10))
        SetFont(cboPrintFooterFont, cboPrintFooterFontSize, New CheckBox, New Font("돋움체", 7))
        ' Theme 1 (white backgrounds, black lines) is applied through
        ' cboTheme_SelectedIndexChanged. That handler's own UpdatePreview call returns early while
        ' IsFormLoad is False.
        cboTheme.SelectedIndex = 1
        ' Unchecking raises CheckedChanged when the state changes, and that disables the margin
        ' boxes. The default numbers are still written into them for when the box is checked
        ' again. Nothing is stored until btnOK.
        chkIsPrintMargin.Checked = False : txtMarginTop.Text = "10" : txtMarginLeft.Text = "18"
        chkIsHorizonMargin.Checked = False : txtHorizonMarginTop.Text = "10" : txtHorizonMarginLeft.Text = "18"
        IsFormLoad = True
        UpdatePreview(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fonts, colours and items go into the shared PRINT_ variables and are then stored in the
    ''' packed formats LoadOptions parses. The margins are stored one key each, as they are set.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        PRINT_TITLE_FONT = GetFont(cboPrintTitleFont, cboPrintTitleFontSize, chkPrintTitleBold)
        PRINT_TABLE_TITLE_FONT = GetFont(cboTableTitleFont, cboTableTitleFontSize, chkTableTitleBold)
        PRINT_TABLE_SUBTITLE_FONT = GetFont(cboTableSubTitleFont, cboTableSubTitleFontSize, chkTableSubTitleBold)
        PRINT_TABLE_CONTENTS_FONT = GetFont(cboTableContentsFont, cboTableContentsFontSize, chkTableContentsBold)
        PRINT_FOOTER_FONT = GetFont(cboPrintFooterFont, cboPrintFooterFontSize, New CheckBox)
        BRUSH_TABLE_TITLE = New SolidBrush(colTableTitleBackground.BackColor)
        BRUSH_TABLE_SUBTITLE = New SolidBrush(colTableSubTitleBackground.BackColor)
        PEN_TABLE_OUTLINE = New Pen(colTableOutLineColor.BackColor, 0.4)
        PEN_TABLE_INLINE = New Pen(colTableInLineColor.BackColor, 0.1)
        PRINT_MARGIN = chkIsPrintMargin.Checked : rk.SetValue("PRINT_MARGIN", PRINT_MARGIN)
        ' Val turns an empty margin box into 0.
        PRINT_MARGIN_TOP = Val(txtMarginTop.Text) : rk.SetValue("PRINT_MARGIN_TOP", PRINT_MARGIN_TOP)
        PRINT_MARGIN_LEFT = Val(txtMarginLeft.Text) : rk.SetValue("PRINT_MARGIN_LEFT", PRINT_MARGIN_LEFT)
        PRINT_HORIZON = chkIsHorizonMargin.Checked : rk.SetValue("PRINT_HORIZON", PRINT_HORIZON)
        PRINT_HORIZON_TOP = Val(txtHorizonMarginTop.Text) : rk.SetValue("PRINT_HORIZON_TOP", PRINT_HORIZON_TOP)
        PRINT_HORIZON_LEFT = Val(txtHorizonMarginLeft.Text) : rk.SetValue("PRINT_HORIZON_LEFT", PRINT_HORIZON_LEFT)
        PRINT_OR_NOT_DATE = chkComPrintDate.Checked
        PRINT_OR_NOT_ACANAME = chkComAcaName.Checked
        PRINT_LANG = IIf(rdoLangKorean.Checked, "Kor", "Eng")
        Dim fonts() As Font = {PRINT_TITLE_FONT, PRINT_TABLE_TITLE_FONT, PRINT_TABLE_SUBTITLE_FONT, PRINT_TABLE_CONTENTS_FONT, PRINT_FOOTER_FONT}
        Dim fontTexts(fonts.Length - 1) As String
        For i As Integer = 0 To fonts.Length - 1
            ' Each font is written as name,size,style, so a bold 11-point 바탕체 becomes 바탕체,11,1.
            fontTexts(i) = fonts(i).Name & "," & fonts(i).SizeInPoints & "," & CInt(fonts(i).Style)
        Next
        rk.SetValue("PRINT_FONTS", String.Join("|", fontTexts))
        ' ToArgb packs each colour into one signed integer, and LoadOptions restores it with
        ' Color.FromArgb.
        rk.SetValue("PRINT_COLORS", String.Join(",", New Object() {BRUSH_TABLE_TITLE.Color.ToArgb, BRUSH_TABLE_SUBTITLE.Color.ToArgb, PEN_TABLE_OUTLINE.Color.ToArgb, PEN_TABLE_INLINE.Color.ToArgb}))
        rk.SetValue("PRINT_ITEMS", String.Join(",", New Object() {PRINT_OR_NOT_DATE, PRINT_OR_NOT_ACANAME, PRINT_LANG}))
        For Each c As Control In OptionControls()
            ' Casting to Object makes Checked a late-bound call, so the one line serves both
            ' CheckBox and RadioButton. Unchecked controls are written too, as False.
            rk.SetValue("PRINT_OPT_" & c.Name, CType(c, Object).Checked)
        Next
        rk.SetValue("PRINT_OPT_txtNoticeMent", txtNoticeMent.Text)
        rk.SetValue("PRINT_OPT_txtBillMent", txtBillMent.Text)
        rk.SetValue("PRINT_OPT_txtPrintDocTitle", txtPrintDocTitle.Text)
        COMMONFUNCTION.fnAddWorking("인쇄 설정 저장")
        ' Setting DialogResult closes a modally shown form and hands OK back to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#Region " 글꼴, 색 "
    ''' <summary>
    ''' Previews only the face and bold flag, at fixed sizes set through a throwaway combo: 12 for
    ''' the title, 10 for the table, 9 for the footer. The size combos are not in the Handles list,
    ''' so changing a size does not touch the preview.
    ''' </summary>
    Private Sub UpdatePreview(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cboPrintTitleFont.SelectedIndexChanged, cboTableTitleFont.SelectedIndexChanged, cboTableSubTitleFont.SelectedIndexChanged, _
                    cboTableContentsFont.SelectedIndexChanged, cboPrintFooterFont.SelectedIndexChanged, _
                    chkPrintTitleBold.CheckedChanged, chkTableTitleBold.CheckedChanged, chkTableSubTitleBold.CheckedChanged, chkTableContentsBold.CheckedChanged
        If Not IsFormLoad Then Exit Sub
        Dim cboSize As New ComboBox
        cboSize.Text = "12"
        lblPreview1.Font = GetFont(cboPrintTitleFont, cboSize, chkPrintTitleBold)
        cboSize.Text = "10"
        lblPreview2.Font = GetFont(cboTableTitleFont, cboSize, chkTableTitleBold)
        lblPreview3.Font = GetFont(cboTableSubTitleFont, cboSize, chkTableSubTitleBold)
        lblPreview4.Font = GetFont(cboTableContentsFont, cboSize, chkTableContentsBold)
        cboSize.Text = "9"
        lblPreview5.Font = GetFont(cboPrintFooterFont, cboSize, New CheckBox)
        ' Only the two background colours are previewed here. The line colours appear only on the
        ' sample page.
        lblPreview2.BackColor = colTableTitleBackground.BackColor
        lblPreview3.BackColor = colTableSubTitleBackground.BackColor
    End Sub

    Private Sub cboTheme_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTheme.SelectedIndexChanged
        ' Index 0 stands for no theme; btnColor_Click also resets to it after a custom pick.
        ' Selecting it leaves the colours unchanged.
        If cboTheme.SelectedIndex < 1 Then Exit Sub
        ' ThemeColors is indexed straight by SelectedIndex. Its element 0 is Nothing, which the
        ' guard above keeps out. The combo must hold no more than nine entries after index 0, or
        ' this index fails.
        Dim c() As Color = ThemeColors(cboTheme.SelectedIndex)
        colTableTitleBackground.BackColor = c(0) : colTableSubTitleBackground.BackColor = c(1)
        colTableOutLineColor.BackColor = c(2) : colTableInLineColor.BackColor = c(3)
        UpdatePreview(Nothing, Nothing)
    End Sub

    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnTableTitleBackground.Click, btnTableSubTitleBackground.Click, btnTableOutLineColor.Click, btnTableInLineColor.Click
        ' The target panel follows the sender, defaulting to the title background. A cancelled
        ' dialog returns before anything changes.
        Dim target As Panel = colTableTitleBackground
        If sender Is btnTableSubTitleBackground Then target = colTableSubTitleBackground
        If sender Is btnTableOutLineColor Then target = colTableOutLineColor
        If sender Is btnTableInLineColor Then target = colTableInLineColor
        Dim dlg As New ColorDialog
        dlg.Color = target.BackColor
        If dlg.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        target.BackColor = dlg.Color
        ' A hand-picked colour no longer matches a theme, so the list goes back to index 0, which
        ' its handler ignores.
        cboTheme.SelectedIndex = 0
        UpdatePreview(Nothing, Nothing)
    End Sub
#End Region

#Region " 여백, 옵션 "
    ''' <summary>
    ''' Both pairs are recomputed from both checkboxes on every event. Because sender is never read,
    ''' Load can call this with Nothing.
    ''' </summary>
    Private Sub chkIsPrintMargin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkIsPrintMargin.CheckedChanged, chkIsPrintMargin.Click, chkIsHorizonMargin.CheckedChanged, chkIsHorizonMargin.Click
        txtMarginTop.Enabled = chkIsPrintMargin.Checked : txtMarginLeft.Enabled = chkIsPrintMargin.Checked
        txtHorizonMarginTop.Enabled = chkIsHorizonMargin.Checked : txtHorizonMarginLeft.Enabled = chkIsHorizonMargin.Checked
    End Sub

    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtMarginTop.KeyPress, txtMarginLeft.KeyPress, txtHorizonMarginTop.KeyPress, txtHorizonMarginLeft.KeyPress
        ' Backspace and Delete (127) pass through. Any other key that is not a number is
        ' swallowed. Char.IsNumber accepts every Unicode number character, not only 0-9.
        If e.KeyChar = ControlChars.Back Or e.KeyChar = ChrW(127) Then
        ElseIf Char.IsNumber(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>One message for every student (일괄 알림) is typed here; 개별 알림 takes each student's own.</summary>
    Private Sub rdoExtNotice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoExtNotice1.CheckedChanged, rdoExtNotice2.CheckedChanged
        txtNoticeMent.Enabled = rdoExtNotice2.Checked
    End Sub

    ''' <summary>Only the one-column bill has room for the attendance and the message.</summary>
    Private Sub rdoBillLayout_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoBillLayout1.CheckedChanged, rdoBillLayout3.CheckedChanged
        chkBillAttendTF.Enabled = rdoBillLayout1.Checked
        txtBillMent.Enabled = rdoBillLayout1.Checked
    End Sub

    ''' <summary>The report card holds one graph, and either the record changes or the opinion box.</summary>
    Private Sub chkComGraph_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkComGraph.CheckedChanged, chkComCurrGraph.CheckedChanged, chkComRecent.CheckedChanged, chkComOpinion.CheckedChanged
        ' Only a box being checked matters; unchecking leaves the others alone.
        ' chkComStrengthGraph is in the graphs group but not in the Handles list, so checking it
        ' goes through chkComStrengthGraph_Click instead.
        Dim chk As CheckBox = sender
        If Not chk.Checked Then Exit Sub
        Dim graphs() As CheckBox = {chkComGraph, chkComCurrGraph, chkComStrengthGraph}
        Dim boxes() As CheckBox = {chkComRecent, chkComOpinion}
        ' Each array is a set of mutually exclusive boxes. Checking chkComCurrGraph, for example,
        ' unchecks chkComGraph and chkComStrengthGraph. Each box unchecked this way raises this
        ' handler again, and that call stops at the Checked test.
        For Each group As CheckBox() In New CheckBox()() {graphs, boxes}
            If Array.IndexOf(group, chk) >= 0 Then
                For Each other As CheckBox In group
                    If other IsNot chk Then other.Checked = False
                Next
            End If
        Next
    End Sub

    Private Sub chkComStrengthGraph_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkComStrengthGraph.Click
        ' Both assignments sit on the single-line If, so they run only when the box is checked.
        ' Click fires on a user click and not when code sets Checked, so loading a stored True
        ' does not clear the other graphs.
        If chkComStrengthGraph.Checked Then chkComGraph.Checked = False : chkComCurrGraph.Checked = False
    End Sub
#End Region

#Region " 미리보기 "
    ''' <summary>
    ''' Carries the title from ShowSample into SamplePage, whose PrintPage signature cannot take it.
    ''' SamplePage uses it only when txtPrintDocTitle is empty.
    ''' </summary>
    Private PreviewTitle As String = ""

    ''' <summary>A sample page in the chosen fonts, colours and margins.</summary>
    Private Sub ShowSample(ByVal sTitle As String)
        If PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("설치된 프린터가 없습니다. 프린터 설치 후 이용해 주세요.", MsgBoxStyle.Exclamation) : Exit Sub
        End If
        PreviewTitle = sTitle
        Dim pd As New PrintDocument
        ' A new PrintDocument with this single handler is made for each preview. SamplePage never
        ' sets HasMorePages, so the sample is one page.
        AddHandler pd.PrintPage, AddressOf SamplePage
        Dim dlg As New PrintPreviewDialog
        dlg.Document = pd
        dlg.ShowDialog(Me)
    End Sub

    Private Sub SamplePage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Dim g As Graphics = ev.Graphics
        ' The sample starts 40 units in from the page origin. The left and top margins are added
        ' only when the margin box is checked, so a left margin of 18 gives x = 58. The
        ' horizontal-print margins are not used in the sample.
        Dim x As Single = 40 + IIf(chkIsPrintMargin.Checked, Val(txtMarginLeft.Text), 0)
        Dim y As Single = 40 + IIf(chkIsPrintMargin.Checked, Val(txtMarginTop.Text), 0)
        ' Unlike UpdatePreview, the sample uses the chosen sizes.
        g.DrawString(IIf(txtPrintDocTitle.Text.Length > 0, txtPrintDocTitle.Text, PreviewTitle), GetFont(cboPrintTitleFont, cboPrintTitleFontSize, chkPrintTitleBold), Brushes.Black, x, y)
        y += 50
        ' Row 0 is the table title and row 1 the subtitle; rows 2 and 3 are plain content. Every
        ' row is three 200-wide cells, 600 in all, and 24 high.
        Dim rows()() As String = {New String() {"구분", "내용", "비고"}, New String() {"항목", "", ""}, New String() {"가", "1", ""}, New String() {"나", "2", ""}}
        For r As Integer = 0 To rows.Length - 1
            ' The content font is the default. The first two rows swap in their own fonts and get
            ' their background filled before the cell lines are drawn over it.
            Dim f As Font = GetFont(cboTableContentsFont, cboTableContentsFontSize, chkTableContentsBold)
            If r = 0 Then
                g.FillRectangle(New SolidBrush(colTableTitleBackground.BackColor), x, y, 600, 24)
                f = GetFont(cboTableTitleFont, cboTableTitleFontSize, chkTableTitleBold)
            ElseIf r = 1 Then
                g.FillRectangle(New SolidBrush(colTableSubTitleBackground.BackColor), x, y, 600, 24)
                f = GetFont(cboTableSubTitleFont, cboTableSubTitleFontSize, chkTableSubTitleBold)
            End If
            For c As Integer = 0 To 2
                g.DrawRectangle(New Pen(colTableInLineColor.BackColor, 0.1), x + c * 200, y, 200, 24)
                g.DrawString(rows(r)(c), f, Brushes.Black, x + c * 200 + 4, y + 4)
            Next
            y += 24
        Next
        ' After the loop y sits below the last row, so y - 24 × 4 is the table top. The heavier
        ' outline is drawn last, round all rows and over the inner lines.
        g.DrawRectangle(New Pen(colTableOutLineColor.BackColor, 0.4), x, y - 24 * rows.Length, 600, 24 * rows.Length)
        ' The footer sits 20 below the table and shows the academy name and the short date, each
        ' only when its box is checked. The date is preceded by two spaces, and with both boxes
        ' off an empty string is drawn.
        g.DrawString(IIf(chkComAcaName.Checked, ACADEMY_NAME, "") & IIf(chkComPrintDate.Checked, "  " & Now.ToShortDateString, ""), _
                     GetFont(cboPrintFooterFont, cboPrintFooterFontSize, New CheckBox), Brushes.Black, x, y + 20)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ShowSample("수강카드")
    End Sub

    Private Sub btnReportPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportPreview.Click
        ShowSample("성적표")
    End Sub

    ''' <summary>The receipt of the latest payment, as the receipt printer draws it.</summary>
    Private Sub btnReceiptPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptPreview.Click
        Dim payIdx As Object = Nothing
        Try
            strConn.Open()
            ' Only the highest No in Member_Payment is read, so the preview shows the newest
            ' payment row whichever member it belongs to.
            cmdSQL.CommandText = "SELECT MAX(No) FROM Member_Payment "
            payIdx = cmdSQL.ExecuteScalar()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
        ' MAX over an empty table returns NULL, which arrives as DBNull. After a query error
        ' payIdx is still Nothing, so the error report is followed by this same message.
        If payIdx Is Nothing OrElse IsDBNull(payIdx) Then MsgBox("미리 볼 수납 내역이 없습니다.", MsgBoxStyle.Information) : Exit Sub
        PRINT_RECEIPT_ALL.PrintDocumentReceiptAll(payIdx.ToString)
    End Sub
#End Region
End Class
