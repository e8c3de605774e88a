' Subclasses of standard WinForms controls, nested in one outer class. The text box filters
' keystrokes in numeric mode, shows a grey placeholder, and reformats its value on focus changes.
' The label fades its background between white and aquamarine in a chain of short background
' threads. The panel paints gradient backgrounds. The list view keeps check counts, proportional
' column widths and widths saved to an XML file, using a shared update flag to mute its own events
' during bulk changes. Value formatting goes through DF and sorting through DF_LIST.
Imports System.IO
Imports System.Drawing.Drawing2D

''' <summary>
''' Has no members of its own and only groups the nested control classes, which are reached as
''' VistaControls.VistaBox, VistaControls.PointLabel and so on.
''' </summary>
Public Class VistaControls
#Region " Vista Control "
    ''' <summary>
    ''' The attribute reuses the TextBox icon in the designer toolbox. The placeholder flag is
    ''' shared by the Text override, TextDefault, the key handlers and the focus handlers, so a
    ''' change to one of them needs checking against the others.
    ''' </summary>
    <System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.TextBox))> _
    Public Class VistaBox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' When True, OnKeyPress drops every character except digits, editing keys and any signs
        ''' enabled below. MoneyValue, SetMoneyValue and the focus handlers also branch on it.
        ''' </summary>
        Private OnlyNumber As Boolean = False
        Private CommaSeparate As Boolean = False
        Private DecimalPoint As Boolean = False
        Private Minus As Boolean = False
        Private Plus As Boolean = False
        Private Require As Boolean = False
        ''' <summary>
        ''' Read only by OnKeyDown, which turns Enter into a Tab keystroke unless AcceptsReturn is
        ''' set.
        ''' </summary>
        Private blnEnterToTabTF As Boolean = False
        ''' <summary>
        ''' Placeholder text. An empty string turns the placeholder behaviour off in every check
        ''' that reads it.
        ''' </summary>
        Private strDefaultText As String = ""
        ''' <summary>
        ''' True while the placeholder is displayed. It makes the Text getter return "" and is
        ''' cleared by any key release, by focus or by SetMoneyValue.
        ''' </summary>
        Private blnDefaultTextInTF As Boolean = False
        ''' <summary>
        ''' Saved when ReadOnly turns on and restored when it turns off. Before the first switch it
        ''' is black.
        ''' </summary>
        Private BackupForeColor As Color = Color.Black
        ''' <summary>
        ''' When True, focus and Enabled changes recolour the background, and the comma reformatting
        ''' on focus and leave is allowed to run.
        ''' </summary>
        Private AutoBackColor As Boolean = True

        Public Event KeyEnter As KeyEnterEventHandler
        Public Event KeyEnter2 As KeyEnter2EventHandler
        Public Event MoneyValueChanged As MoneyValueChangedEventHandler

        ''' <summary>
        ''' Both parameterless delegates carry no data. Handlers read MoneyValue or Text from the
        ''' control themselves.
        ''' </summary>
        Public Delegate Sub KeyEnterEventHandler()
        Public Delegate Sub KeyEnter2EventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Public Delegate Sub MoneyValueChangedEventHandler()

        Public Property fnSetEnterToTabTF() As Boolean
            Get
                Return blnEnterToTabTF
            End Get
            Set(ByVal Value As Boolean)
                blnEnterToTabTF = Value
            End Set
        End Property

        ''' <summary>
        ''' Turning numeric mode on disables the IME and caps input at 10 characters. Turning it off
        ''' raises the cap to 40 but leaves ImeMode as it was.
        ''' </summary>
        Public Property InputNumber() As Boolean
            Get
                Return OnlyNumber
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    Me.ImeMode = ImeMode.Disable
                    Me.MaxLength = 10
                Else
                    Me.MaxLength = 40
                End If
                OnlyNumber = Value
            End Set
        End Property

        ''' <summary>
        ''' Read by SetMoneyValue, OnGotFocus and OnLeave, and only when InputNumber is also on.
        ''' </summary>
        Public Property InputAutoComma() As Boolean
            Get
                Return CommaSeparate
            End Get
            Set(ByVal Value As Boolean)
                CommaSeparate = Value
            End Set
        End Property

        Public Property InputDecimalPoint() As Boolean
            Get
                Return DecimalPoint
            End Get
            Set(ByVal Value As Boolean)
                DecimalPoint = Value
            End Set
        End Property

        Public Property InputMinus() As Boolean
            Get
                Return Minus
            End Get
            Set(ByVal Value As Boolean)
                Minus = Value
            End Set
        End Property

        ''' <summary>
        ''' Besides allowing the '+' key, this makes SetMoneyValue prefix a '+' to comma-formatted
        ''' values.
        ''' </summary>
        Public Property InputPlus() As Boolean
            Get
                Return Plus
            End Get
            Set(ByVal Value As Boolean)
                Plus = Value
            End Set
        End Property

        Public Property InputRequire() As Boolean
            Get
                Return Require
            End Get
            Set(ByVal Value As Boolean)
                Require = Value
            End Set
        End Property

        Public Property SetBackColorChange() As Boolean
            Get
                Return AutoBackColor
            End Get
            Set(ByVal Value As Boolean)
                AutoBackColor = Value
            End Set
        End Property

        ''' <summary>
        ''' In numeric mode the trimmed text is passed through DF.fnFormatInteger. Otherwise the
        ''' trimmed text is returned as is. Both paths go through the Text override, so a shown
        ''' placeholder yields "".
        ''' </summary>
        Public ReadOnly Property MoneyValue() As String
            Get
                If OnlyNumber Then
                    Return DF.fnFormatInteger(Me.Text)
                Else
                    Return Me.Text
                End If
            End Get
        End Property

        ''' <summary>
        ''' The flag is cleared before Text is assigned so that the Text setter sees a placeholder
        ''' that is not showing and resets the colour to black.
        ''' </summary>
        Public WriteOnly Property SetMoneyValue() As String
            Set(ByVal Value As String)
                blnDefaultTextInTF = False
                If OnlyNumber Then
                    If CommaSeparate Then
                        If Value.Length = 0 Then
                            Me.Text = ""
                        Else
                            ' The number of digits after the first '.' is passed on, so "1234.50"
                            ' passes 2 and "1234" passes 0.
                            If Value.Split(".").Length = 1 Then
                                Me.Text = IIf(Plus, "+", "") & DF.fnFormatComma(Value, 0)
                            Else
                                Me.Text = IIf(Plus, "+", "") & DF.fnFormatComma(Value, Value.Split(".")(1).Length)
                            End If
                        End If
                    Else
                        Me.Text = Value
                    End If
                Else
                    Me.Text = Value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Reads MyBase.Text, which skips the override, so the value is not trimmed and is not
        ''' blanked while the placeholder is shown. Commas are stripped, so "1,234,567" becomes
        ''' "1234567".
        ''' </summary>
        Public ReadOnly Property MoneyValue2() As String
            Get
                Dim s_strValue As String = MyBase.Text

                Try
                    s_strValue = s_strValue.Replace(",", "")

                    If s_strValue.Length = 0 Then
                        s_strValue = ""
                    End If
                Catch ex As Exception
                    s_strValue = ""
                End Try

                Return s_strValue
            End Get
        End Property

        ''' <summary>
        ''' The getter hides the placeholder by returning "" and trims real text. The setter always
        ''' trims, so leading and trailing spaces can never be stored.
        ''' </summary>
        Public Overrides Property Text() As String
            Get
                If blnDefaultTextInTF Then
                    Return ""
                Else
                    Return MyBase.Text.Trim
                End If
            End Get
            Set(ByVal Value As String)
                MyBase.Text = Value.Trim
                ' Applies only when a placeholder is configured and not flagged.
                ' sbDefaultTextSetting relies on this running before it sets its own silver
                ' colour.
                If strDefaultText.Length > 0 And Not blnDefaultTextInTF Then
                    Me.ForeColor = Color.Black
                    blnDefaultTextInTF = False
                End If
            End Set
        End Property

        ''' <summary>
        ''' A non-empty value is stored and shown at once. An empty value leaves the stored
        ''' placeholder unchanged and only restores black text and clears the flag.
        ''' </summary>
        Public Property TextDefault() As String
            Get
                Return strDefaultText
            End Get
            Set(ByVal Value As String)
                If Value.Length > 0 Then
                    strDefaultText = Value
                    sbDefaultTextSetting()
                Else
                    Me.ForeColor = Color.Black
                    blnDefaultTextInTF = False
                End If
            End Set
        End Property

        ''' <summary>
        ''' The base handler runs first, and Enter raises both events whether or not numeric mode is
        ''' on, before any filtering.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
            MyBase.OnKeyPress(e)

            If e.KeyChar = Chr(Keys.Enter) Then
                RaiseEvent KeyEnter()
                RaiseEvent KeyEnter2(Me, e)
            End If

            If OnlyNumber Then
                ' Backspace, Delete, Ctrl+C
                If e.KeyChar = Chr(Keys.Back) Or e.KeyChar = Chr(127) Or _
                   Asc(e.KeyChar) = 3 Then
                    Exit Sub
                    ' 숫자 입력
                ElseIf Char.IsDigit(e.KeyChar) Then
                    e.Handled = False
                    ' Ctrl+V
                ElseIf e.KeyChar = Chr(22) Then
                    e.Handled = True
                    ' .
                ElseIf e.KeyChar = "." Then
                    If DecimalPoint Then
                        e.Handled = False
                    Else
                        e.Handled = True
                    End If
                    ' -
                ElseIf e.KeyChar = "-" Then
                    If Minus Then
                        e.Handled = False
                    Else
                        e.Handled = True
                    End If
                    ' +
                ElseIf e.KeyChar = "+" Then
                    If Plus Then
                        e.Handled = False
                    Else
                        e.Handled = True
                    End If
                Else
                    ' Any other character, including letters and spaces, is swallowed.
                    e.Handled = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' In numeric mode every key release raises MoneyValueChanged, even for keys that changed
        ''' nothing, such as arrows. Any key release also marks the placeholder as gone.
        ''' </summary>
        Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyUp(e)

            If OnlyNumber Then
                RaiseEvent MoneyValueChanged()
            End If
            blnDefaultTextInTF = False
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
            MyBase.OnKeyDown(e)

            ' SendKeys queues a Tab so focus moves to the next control. The Enter key itself is
            ' then marked handled.
            If blnEnterToTabTF And Not Me.AcceptsReturn Then
                If e.KeyData = Keys.Enter Then
                    SendKeys.Send("{TAB}")
                    e.Handled = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' The placeholder is removed first so the Text read below is the real value. SelectAll
        ''' comes last so typing replaces the whole, possibly reformatted, value.
        ''' </summary>
        Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
            MyBase.OnGotFocus(e)
            sbDefaultTextStartInput()

            If AutoBackColor Then
                Me.BackColor = Color.LightYellow
                ' On entry a comma-formatted value is passed through DF.fnFormatInteger for
                ' editing. OnLeave reformats it with commas again.
                If OnlyNumber And CommaSeparate Then
                    If Text.Length > 0 Then
                        Text = DF.fnFormatInteger(Text)
                    End If
                End If
            End If
            Me.SelectAll()
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
            MyBase.OnLeave(e)

            If AutoBackColor Then
                Me.BackColor = Color.White
                If OnlyNumber And CommaSeparate Then
                    If Text.Length > 0 Then
                        ' The whole text length is passed as the second argument, in contrast to
                        ' SetMoneyValue, which passes the count of decimal digits.
                        Text = DF.fnFormatComma(Text, Text.Length)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' The colour is set before the base call so that EnabledChanged subscribers already see
        ''' the new background.
        ''' </summary>
        Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
            If AutoBackColor Then
                If Me.Enabled Then
                    Me.BackColor = Color.White
                Else
                    Me.BackColor = Color.WhiteSmoke
                End If
            End If
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnReadOnlyChanged(ByVal e As System.EventArgs)
            ' Forcing black keeps read-only text readable. The colour in use is remembered and put
            ' back when editing is re-enabled.
            If Me.ReadOnly Then
                BackupForeColor = Me.ForeColor
                Me.ForeColor = Color.Black
            Else
                Me.ForeColor = BackupForeColor
            End If
            MyBase.OnReadOnlyChanged(e)
        End Sub

        ''' <summary>
        ''' Runs only while the placeholder is displayed. The flag is cleared before Text is
        ''' emptied, so the getter stops hiding the value at once.
        ''' </summary>
        Private Sub sbDefaultTextStartInput()
            If strDefaultText.Length > 0 And blnDefaultTextInTF Then
                blnDefaultTextInTF = False
                Text = ""
                Me.ForeColor = Color.Black
            End If
        End Sub

        ''' <summary>
        ''' Text is assigned before the flag is set, so the setter's reset to black runs first and
        ''' the silver colour set here wins.
        ''' </summary>
        Private Sub sbDefaultTextSetting()
            If strDefaultText.Length > 0 Then
                Text = strDefaultText
                Me.ForeColor = Color.Silver
                blnDefaultTextInTF = True
            End If
        End Sub

    End Class
#End Region

#Region "  PointLabel  "
    ''' <summary>
    ''' While ActionPoint is on, each pass fades the background toward TargetColor in 21 steps on
    ''' its own background thread. At the end of a pass the target flips and a new thread is started
    ''' for the next pass.
    ''' </summary>
    <Global.System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.Label))> _
    Public Class PointLabel
        Inherits System.Windows.Forms.Label
        Private ActPoint As Boolean = False
        ''' <summary>
        ''' A snapshot of ActPoint taken by ActionPointAutoStop and restored by ActionPointAutoPlay.
        ''' It is False until the first stop.
        ''' </summary>
        Private TempActPoint As Boolean = False
        ''' <summary>
        ''' The thread of the current fade pass, replaced on every CallThread.
        ''' </summary>
        Private CC As System.Threading.Thread
        Private TargetColor As Color

        ''' <summary>
        ''' ActPoint is cleared after disposal so that a running pass sees False at its end and does
        ''' not start another thread.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            MyBase.Dispose(disposing)
            ActPoint = False
        End Sub

        Public Property ActionPoint() As Boolean
            Get
                Return ActPoint
            End Get
            Set(ByVal value As Boolean)
                ' Only a real change acts, so setting True twice does not start a second chain of
                ' threads.
                If ActPoint <> value Then
                    ActPoint = value
                    If ActPoint Then
                        Me.BackColor = Color.White
                        TargetColor = Color.Aquamarine
                        CallThread()
                    Else
                        ' Stopping aborts any pass that is still running, then snaps the label
                        ' back to white.
                        If Not CC Is Nothing AndAlso CC.IsAlive Then
                            CC.Abort()
                        End If
                        Me.BackColor = Color.White
                        TargetColor = Color.White
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Stop and Play form a pause/resume pair. Calling Play without an earlier Stop applies
        ''' TempActPoint's initial False.
        ''' </summary>
        Public Sub ActionPointAutoStop()
            TempActPoint = ActPoint
            ActionPoint = False
        End Sub

        Public Sub ActionPointAutoPlay()
            ActionPoint = TempActPoint
        End Sub

        ''' <summary>
        ''' Each pass gets a fresh background thread, so a running fade does not keep the process
        ''' alive. Failures while starting are ignored and end the chain.
        ''' </summary>
        Private Sub CallThread()
            Try
                CC = New System.Threading.Thread(AddressOf ColorChange)
                CC.Name = "AlphaColor"
                CC.IsBackground = True
                CC.Start()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' The per-step deltas are 6 for red, 1 for green and 2 for blue, and each channel is
        ''' clamped at the target. Fading white (255,255,255) toward aquamarine (127,255,212) ends
        ''' at (129,255,213) after 21 steps. The next pass back to white reaches exactly
        ''' (255,255,255) on its last step.
        ''' </summary>
        Private Sub ColorChange()
            Dim R, G, B As Byte
            Dim Rx As Short = 1
            Dim Gx As Short = 1
            Dim Bx As Short = 1
            Dim IX As Integer = 0
            R = Me.BackColor.R
            G = Me.BackColor.G
            B = Me.BackColor.B
            Rx = 6
            Gx = 1
            Bx = 2
            Try
                ' A pass is always 21 steps with a 10 ms sleep between them. A Byte leaving 0-255
                ' raises OverflowException, which ends the pass early.
                While IX <> 21
                    If R < TargetColor.R Then
                        R += Rx
                        If R > TargetColor.R Then R = TargetColor.R
                    Else
                        R -= Rx
                        If R < TargetColor.R Then R = TargetColor.R
                    End If
                    If G < TargetColor.G Then
                        G += Gx
                        If G > TargetColor.G Then G = TargetColor.G
                    Else
                        G -= Gx
                        If G < TargetColor.G Then G = TargetColor.G
                    End If
                    If B < TargetColor.B Then
                        B += Bx
                        If B > TargetColor.B Then B = TargetColor.B
                    Else
                        B -= Bx
                        If B < TargetColor.B Then B = TargetColor.B
                    End If
                    ' Once the handle exists the colour is set on the UI thread through Invoke.
                    ' Before that it is set directly from this thread.
                    If Me.IsHandleCreated Then
                        Me.Invoke(New Action(Of Color)(AddressOf SetStepColor), Color.FromArgb(R, G, B))
                    Else
                        SetStepColor(Color.FromArgb(R, G, B))
                    End If
                    IX += 1
                    System.Threading.Thread.Sleep(10)
                End While
            Catch oe As OverflowException
            Catch ex As Exception
            End Try

            ' Only while still active: the target flips between white and aquamarine and the next
            ' pass starts from whatever colour is now showing.
            If ActPoint Then
                If TargetColor.ToArgb = Color.White.ToArgb Then
                    TargetColor = Color.Aquamarine
                Else
                    TargetColor = Color.White
                End If
                CallThread()
            End If
        End Sub

        ''' <summary>
        ''' A step that lands exactly on white is shown as aquamarine instead, so the label is never
        ''' displayed as pure white while pulsing.
        ''' </summary>
        Private Sub SetStepColor(ByVal C As Color)
            Me.BackColor = C
            If Me.BackColor.ToArgb = Color.White.ToArgb Then
                Me.BackColor = Color.Aquamarine
            End If
        End Sub

    End Class
#End Region

#Region "  VistaButton  "

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Public Class VistaButton
        Inherits System.Windows.Forms.Button

        ''' <summary>
        ''' The base disposal runs in Finally so that it happens even if disposing the components
        ''' container throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing Then
                    If Not (components Is Nothing) Then
                        components.Dispose()
                    End If
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        ''' <summary>
        ''' Never assigned in the code shown, so the null check in Dispose skips it.
        ''' </summary>
        Private components As System.ComponentModel.IContainer

        Private GapX As Integer = 0
        Private GapY As Integer = 0
        Private GapImageX As Integer = 0
        Private GapImageY As Integer = 0
        Private ButtonColorStyle As ColorType = ColorType.Blue

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.SuspendLayout()
            '
            'VistaButton
            '
            Me.Name = "UserControl1"
            Me.ResumeLayout(False)
            Me.Size = New System.Drawing.Size(88, 24)
            Me.Text = "확인"

        End Sub

        ''' <summary>
        ''' InitializeComponent sets the default size (88x24), the control name and the default
        ''' caption.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' The values are stored through ButtonColorType.
        ''' </summary>
        Public Enum ColorType As Integer
            Normal = 0
            Blue = 1
            Gray = 2
        End Enum

        Public Property SetXGap() As Integer
            Get
                Return GapX
            End Get
            Set(ByVal Value As Integer)
                GapX = Value
            End Set
        End Property

        Public Property SetYGap() As Integer
            Get
                Return GapY
            End Get
            Set(ByVal Value As Integer)
                GapY = Value
            End Set
        End Property

        Public Property SetImageXGap() As Integer
            Get
                Return GapImageX
            End Get
            Set(ByVal Value As Integer)
                GapImageX = Value
            End Set
        End Property

        Public Property SetImageYGap() As Integer
            Get
                Return GapImageY
            End Get
            Set(ByVal Value As Integer)
                GapImageY = Value
            End Set
        End Property

        Public Property ButtonColorType() As ColorType
            Get
                Return ButtonColorStyle
            End Get
            Set(ByVal Value As ColorType)
                ButtonColorStyle = Value
            End Set
        End Property

        ''' <summary>
        ''' Each mouse and focus override calls Invalidate so the button repaints whenever the hover
        ''' or focus state changes.
        ''' </summary>
        Protected Overrides Sub OnMouseEnter(ByVal e As System.EventArgs)
            MyBase.OnMouseEnter(e)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As System.EventArgs)
            MyBase.OnMouseLeave(e)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal mevent As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseMove(mevent)
            Me.Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
            MyBase.OnLostFocus(e)
            Me.Invalidate()
        End Sub

    End Class

#End Region

#Region "  VistaPanel  "

    ''' <summary>
    ''' The outer rectangle gets a white fill and an optional border. A second rectangle holds a
    ''' gradient band whose position depends on the style. Toolbar style is checked first and wins
    ''' over Style3D, and the default branch is used when neither is set.
    ''' </summary>
    <Global.System.Drawing.ToolboxBitmap(GetType(System.Windows.Forms.Panel))> _
    Public Class VistaPanel
        Inherits System.Windows.Forms.Panel
        Private PanelStyle As Boolean = False
        Private PanelToolbar As Boolean = False
        ''' <summary>
        ''' When True, the gradient band is left out in the Style3D and default branches. The
        ''' toolbar branch ignores it.
        ''' </summary>
        Private PanelNoStyle As Boolean = False
        ''' <summary>
        ''' When True, the border is left out and the band is not inset by 2 pixels. The toolbar
        ''' branch ignores it.
        ''' </summary>
        Private PanelNoOutLine As Boolean = False

        Public Sub New()
            MyBase.New()
            PanelStyle = False
            ' The band's position and height depend on the panel size, so the whole panel has to
            ' be repainted on resize.
            Me.ResizeRedraw = True
        End Sub

        Public Property Style3D() As Boolean
            Get
                Return PanelStyle
            End Get
            Set(ByVal Value As Boolean)
                PanelStyle = Value
            End Set
        End Property

        Public Property StyleToolBar() As Boolean
            Get
                Return PanelToolbar
            End Get
            Set(ByVal Value As Boolean)
                PanelToolbar = Value
            End Set
        End Property

        Public Property StyleNo() As Boolean
            Get
                Return PanelNoStyle
            End Get
            Set(ByVal Value As Boolean)
                PanelNoStyle = Value
            End Set
        End Property

        Public Property StyleNoOutLine() As Boolean
            Get
                Return PanelNoOutLine
            End Get
            Set(ByVal Value As Boolean)
                PanelNoOutLine = Value
            End Set
        End Property

        ''' <summary>
        ''' The base background is painted first and the styled layers are drawn over it. Every pen
        ''' and brush created here is disposed at the end.
        ''' </summary>
        Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaintBackground(e)

            Dim G_Rectangle As Rectangle
            Dim G_Rectangle2 As Rectangle
            Dim GP_LinearGradientBrush As LinearGradientBrush
            Dim G_SolidBrush As New SolidBrush(Color.White)
            Dim G_Pen As New Pen(Color.FromArgb(127, 157, 185))
            Dim G_Pen2 As New Pen(Color.FromArgb(188, 208, 227))
            Dim intHeight As Integer

            ' Docked panels use the client rectangle as is. Undocked panels have a zero width or
            ' height replaced by 1.
            If Me.Dock <> DockStyle.None Then
                G_Rectangle = Me.ClientRectangle
                G_Rectangle2 = Me.ClientRectangle
            Else
                G_Rectangle.X = Me.ClientRectangle.X
                G_Rectangle.Y = Me.ClientRectangle.Y
                If Me.ClientRectangle.Width > 0 Then
                    G_Rectangle.Width = Me.ClientRectangle.Width
                Else
                    G_Rectangle.Width = 1
                End If
                If Me.ClientRectangle.Height > 0 Then
                    G_Rectangle.Height = Me.ClientRectangle.Height
                Else
                    G_Rectangle.Height = 1
                End If
                G_Rectangle2 = G_Rectangle
            End If

            ' Shrinking by 1 keeps DrawRectangle's right and bottom edges inside the client area.
            ' A width of 0 goes 0, 1, 2, then 4 through the steps below.
            If G_Rectangle.Width > 1 Then G_Rectangle.Width -= 1
            If G_Rectangle.Height > 1 Then G_Rectangle.Height -= 1
            If Me.ClientRectangle.Width = 0 Then G_Rectangle.Width += 1
            If Me.ClientRectangle.Height = 0 Then G_Rectangle.Height += 1

            ' Both rectangles are kept at least 4x4, so the LinearGradientBrush is never built
            ' from an empty rectangle.
            If G_Rectangle.Width < 4 Then G_Rectangle.Width = 4
            If G_Rectangle.Height < 4 Then G_Rectangle.Height = 4

            If G_Rectangle2.Width < 4 Then G_Rectangle2.Width = 4
            If G_Rectangle2.Height < 4 Then G_Rectangle2.Height = 4

            If PanelToolbar Then
                ' ToolBar 일때
                G_Rectangle2.Y = G_Rectangle2.Height - 30
                G_Rectangle2.Height = 30
                GP_LinearGradientBrush = New LinearGradientBrush(G_Rectangle2, Color.White, Color.FromArgb(240, 239, 226), LinearGradientMode.Vertical)
                G_Pen.Color = Color.FromArgb(185, 183, 183)
                G_Pen2.Color = Color.White

                e.Graphics.FillRectangle(GP_LinearGradientBrush, G_Rectangle2)
                e.Graphics.DrawLine(G_Pen, G_Rectangle2.X, G_Rectangle2.Y + G_Rectangle2.Height - 2, G_Rectangle2.X + G_Rectangle2.Width, G_Rectangle2.Y + G_Rectangle2.Height - 2)
                e.Graphics.DrawLine(G_Pen2, G_Rectangle2.X, G_Rectangle2.Y + G_Rectangle2.Height - 1, G_Rectangle2.X + G_Rectangle2.Width, G_Rectangle2.Y + G_Rectangle2.Height - 1)

            ElseIf PanelStyle Then
                ' 채색된 Panel
                If PanelNoOutLine = False Then
                    ' With the outline on, the band is inset 2 pixels from the top-left and made 4
                    ' narrower, so it sits inside the border.
                    G_Rectangle2.X += 2
                    G_Rectangle2.Y += 2
                    If G_Rectangle2.Width > 4 Then
                        G_Rectangle2.Width -= 4
                    Else
                        G_Rectangle2.Width = 1
                    End If
                End If

                G_Rectangle2.Height = 30

                GP_LinearGradientBrush = New LinearGradientBrush(G_Rectangle2, Color.FromArgb(206, 237, 255), Color.White, LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(G_SolidBrush, G_Rectangle)
                If PanelNoStyle = False Then e.Graphics.FillRectangle(GP_LinearGradientBrush, G_Rectangle2)
                If PanelNoOutLine = False Then e.Graphics.DrawRectangle(G_Pen, G_Rectangle)
            Else
                ' 메인폼 스타일
                intHeight = G_Rectangle2.Height / 3
                If intHeight < 30 Then intHeight = 31

                G_Rectangle2.Y = G_Rectangle2.Height - intHeight
                If PanelNoOutLine = False Then
                    G_Rectangle2.X += 2
                    If G_Rectangle2.Width > 4 Then
                        G_Rectangle2.Width -= 4
                    Else
                        G_Rectangle2.Width = 1
                    End If
                End If
                G_Rectangle2.Height = intHeight

                GP_LinearGradientBrush = New LinearGradientBrush(G_Rectangle2, Color.White, Color.FromArgb(239, 238, 227), LinearGradientMode.Vertical)

                e.Graphics.FillRectangle(G_SolidBrush, G_Rectangle)
                If PanelNoStyle = False Then e.Graphics.FillRectangle(GP_LinearGradientBrush, G_Rectangle2)
                ' Repaints white the area from (2,2) down to the top of the band, covering
                ' everything above the gradient.
                e.Graphics.FillRectangle(G_SolidBrush, 2, 2, G_Rectangle2.Width, G_Rectangle2.Y)
                If PanelNoOutLine = False Then e.Graphics.DrawRectangle(G_Pen, G_Rectangle)
            End If

            G_SolidBrush.Dispose()
            G_Pen.Dispose()
            G_Pen2.Dispose()
            GP_LinearGradientBrush.Dispose()

        End Sub

        ''' <summary>
        ''' The empty override keeps the base Control handling of a parent visibility change from
        ''' running for this panel.
        ''' </summary>
        Protected Overrides Sub OnParentVisibleChanged(ByVal e As System.EventArgs)
        End Sub

    End Class

#End Region

#Region "  VistaList  "


    ''' <summary>
    ''' Bulk changes go through this class's BeginUpdate/EndUpdate. Between them, selection and
    ''' check events are muted. EndUpdate then re-sorts by the last clicked column, refreshes the
    ''' counts and reports completion to the status labels.
    ''' </summary>
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Public Class VistaList
        Inherits System.Windows.Forms.ListView

        Public Sub New()
            MyBase.New()
            ' Field initializers such as PopMenu have already run after MyBase.New, so the menu
            ' items exist here. AutoSort is the class's own flag property defined below.
            Me.View = View.Details
            Me.HoverSelection = False
            Me.HideSelection = False
            Me.FullRowSelect = True
            Me.GridLines = True
            Me.AutoSort = True
            Me.AllowColumnReorder = True

            PopMenu.Items.AddRange(New ToolStripItem() {MenuItemTop, MenuItemLine, MenuItem1, MenuItem2, MenuItem3})
            AddHandler PopMenu.Opened, AddressOf OnPopMenuOpen
            AddHandler MenuItem1.Click, AddressOf OnClickSelectAll
            AddHandler MenuItem2.Click, AddressOf OnClickUnSelectAll
            AddHandler MenuItem3.Click, AddressOf OnClickInvert
            ' The header counts are refreshed on every show and hide of the menu through
            ' OnViewMenu.
            AddHandler PopMenu.VisibleChanged, AddressOf OnViewMenu

            ' The list is still empty here, so this only seeds the labels with zero counts.
            RefreshListData()
        End Sub

        ''' <summary>
        ''' CheckedCountChange is raised even during an update. Only the label and menu text is
        ''' skipped until EndUpdate calls this again with the flag cleared.
        ''' </summary>
        Private Sub RefreshListData()
            RaiseEvent CheckedCountChange(Me.CheckedItems.Count)
            If BeginUpdateTF Then Return

            If Me.CheckBoxes Then
                MenuItemTop.Text = "전체: " & DF.fnFormatComma(Me.Items.Count) & "건, 선택: " & DF.fnFormatComma(Me.CheckedItems.Count) & "건"
            Else
                MenuItemTop.Text = "전체: " & DF.fnFormatComma(Me.Items.Count) & "건"
            End If
            ToolLabel2.Text = "전체: " & DF.fnFormatComma(Me.Items.Count) & "건"
            If Me.CheckBoxes Then
                ToolLabel3.Text = "선택: " & DF.fnFormatComma(Me.CheckedItems.Count) & "건"
            End If
        End Sub

        ''' <summary>
        ''' Only lets column clicks sort. Sorting through vcSortByColumnIndex ignores it.
        ''' </summary>
        Private AutoSortTF As Boolean = True
        Private AutoSizeTF As Boolean = False
        ''' <summary>
        ''' When True, EndUpdate re-applies the sort of the last clicked column after bulk changes.
        ''' </summary>
        Private AutoSortEndUpdateTF As Boolean = True
        Private AutoSizeActionTF As Boolean = True
        ''' <summary>
        ''' Set to False while this class changes column widths itself, so that OnColumnWidthChanged
        ''' does not recapture or save those widths.
        ''' </summary>
        Private AutoColumnActionTF As Boolean = True

        Private PopMenu As New System.Windows.Forms.ContextMenuStrip
        Private MenuItemTop As New ToolStripMenuItem("")
        Private MenuItemLine As New ToolStripSeparator()
        Private MenuItem1 As New ToolStripMenuItem("전체 선택")
        Private MenuItem2 As New ToolStripMenuItem("선택 해제")
        Private MenuItem3 As New ToolStripMenuItem("선택 반전")
        Private ToolLabel1 As New ToolStripStatusLabel("")
        Private ToolLabel2 As New ToolStripStatusLabel("")
        Private ToolLabel3 As New ToolStripStatusLabel("")

        ''' <summary>
        ''' Arguments of the last clicked column, kept so that EndUpdate can sort by the same column
        ''' again.
        ''' </summary>
        Private SelColumnEvent As ColumnClickEventArgs
        ''' <summary>
        ''' Set to 0, not -1, when nothing is selected, unlike vcSelectedIndex.
        ''' </summary>
        Public SelectedIndex As Integer = 0
        Private CheckedCount As Integer = 0
        ''' <summary>
        ''' True between BeginUpdate and EndUpdate. It is a single flag, not a count, so the first
        ''' EndUpdate clears it even when calls are nested.
        ''' </summary>
        Private BeginUpdateTF As Boolean = False
        ''' <summary>
        ''' Holds the ListViewSize table of saved widths, keyed by form name and list name.
        ''' </summary>
        Private dsFormSize As New DataSet("VelsazaConfig")
        ''' <summary>
        ''' Both loading and saving do nothing unless this file already exists.
        ''' </summary>
        Private XmlFileName As String = Application.StartupPath & "\XML\ListSize.xml"
        Private blnListSizeSaveTF As Boolean = True

        ''' <summary>
        ''' The sum of the baseline widths in ColumnWidth. Zero means no baseline has been captured
        ''' yet, which turns proportional resizing off.
        ''' </summary>
        Private MaxColumnWidth As Integer = 0
        Private ColumnWidth() As Integer
        Private IdxData() As Integer

        Public Event CheckedCountChange As CheckedCountChangeEventHandler
#Region "  Event Handler  "

        Public Delegate Sub CheckedCountChangeEventHandler(ByVal CheckedCount As Integer)


#End Region

        Public Property AutoSort() As Boolean
            Set(ByVal Value As Boolean)
                AutoSortTF = Value
            End Set
            Get
                Return AutoSortTF
            End Get
        End Property

        Public Property AutoSortEndUpdate() As Boolean
            Set(ByVal Value As Boolean)
                AutoSortEndUpdateTF = Value
            End Set
            Get
                Return AutoSortEndUpdateTF
            End Get
        End Property

        Public Property AutoSizeColumn() As Boolean
            Set(ByVal Value As Boolean)
                AutoSizeTF = Value
            End Set
            Get
                Return AutoSizeTF
            End Get
        End Property

        ''' <summary>
        ''' When True, saved widths are applied at handle creation and widths are saved after each
        ''' width change.
        ''' </summary>
        Public Property fnSetColumnSizeSaveTF() As Boolean
            Set(ByVal Value As Boolean)
                blnListSizeSaveTF = Value
            End Set
            Get
                Return blnListSizeSaveTF
            End Get
        End Property

        ''' <summary>
        ''' A Nothing value is ignored. Until a host assigns its own label, text is written to this
        ''' class's unparented label and is not shown anywhere.
        ''' </summary>
        Public Property vcSetToolStripLavel_1WorkComplete() As ToolStripStatusLabel
            Set(ByVal value As ToolStripStatusLabel)
                If Not value Is Nothing Then
                    ToolLabel1 = value
                End If
            End Set
            Get
                Return ToolLabel1
            End Get
        End Property

        Public Property vcSetToolStripLavel_2ListItemCount() As ToolStripStatusLabel
            Set(ByVal value As ToolStripStatusLabel)
                If Not value Is Nothing Then
                    ToolLabel2 = value
                End If
            End Set
            Get
                Return ToolLabel2
            End Get
        End Property


        Public Property vcSetToolStripLavel_3ListCheckedCount() As ToolStripStatusLabel
            Set(ByVal value As ToolStripStatusLabel)
                If Not value Is Nothing Then
                    ToolLabel3 = value
                End If
            End Set
            Get
                Return ToolLabel3
            End Get
        End Property

        Private strListItemKey As String = ""
        Public Property vcCurrentListItemKey() As String
            Set(ByVal value As String)
                strListItemKey = value
            End Set
            Get
                Return strListItemKey
            End Get

        End Property

        Private intSelectIndex As Integer = -1
        ''' <summary>
        ''' A stored index that vcCurrentIndexSelect applies later. The default -1 is out of range,
        ''' so applying it does nothing.
        ''' </summary>
        Public Property vcCurrentIndex() As Integer
            Set(ByVal value As Integer)
                intSelectIndex = value
            End Set
            Get
                Return intSelectIndex
            End Get

        End Property

        Public Sub vcCurrentIndexSelect()
            vcSelectedIndex = intSelectIndex
        End Sub

        ''' <summary>
        ''' The getter returns the first selected index or -1. The setter ignores out-of-range
        ''' values and does not deselect other items, so in multi-select mode earlier selections
        ''' stay.
        ''' </summary>
        Public Property vcSelectedIndex() As Integer
            Get
                If Me.SelectedItems.Count > 0 Then
                    Return Me.SelectedItems(0).Index
                Else
                    Return -1
                End If
            End Get
            Set(ByVal value As Integer)
                If value >= 0 And value < Me.Items.Count Then
                    Me.Items(value).Selected = True
                    Me.Items(value).EnsureVisible()
                End If
            End Set
        End Property

        Public Function vcValidListSelect(ByVal CheckType As DF.ValidListItem) As Boolean
            Return vcValidListSelect(CheckType, "")
        End Function

        ''' <summary>
        ''' Checks the selection for SelectedItemsCount and the checked items for any other value.
        ''' On failure it warns the user and returns False. A non-empty label is bracketed in front
        ''' of the message, for example "[Name]".
        ''' </summary>
        Public Function vcValidListSelect(ByVal CheckType As DF.ValidListItem, ByVal strMessage As String) As Boolean
            Dim RS As Boolean = True
            If CheckType = DF.ValidListItem.SelectedItemsCount Then
                If Me.SelectedItems.Count = 0 Then
                    MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 선택(색반전)하세요.", MsgBoxStyle.Exclamation, "확인")
                    RS = False
                End If
            Else
                If Me.CheckedItems.Count = 0 Then
                    MsgBox(IIf(strMessage.Length > 0, "[" & strMessage & "]", "") & " 항목을 체크(체크표시)하세요.", MsgBoxStyle.Exclamation, "확인")
                    RS = False
                End If
            End If
            Return RS
        End Function

        ''' <summary>
        ''' The overloads default to blnOrderConvertTF = False and ascending order.
        ''' </summary>
        Public Function vcSortByColumnIndex(ByVal intColumnIndex As Integer) As Boolean
            Return vcSortByColumnIndex(intColumnIndex, False)
        End Function
        Public Function vcSortByColumnIndex(ByVal intColumnIndex As Integer, ByVal blnOrderConvertTF As Boolean) As Boolean
            Return vcSortByColumnIndex(intColumnIndex, blnOrderConvertTF, True)
        End Function
        ''' <summary>
        ''' Only the upper bound of the column index is checked. The result is always True because
        ''' any exception is swallowed. Afterwards the first selected item is scrolled into view.
        ''' </summary>
        Public Function vcSortByColumnIndex(ByVal intColumnIndex As Integer, ByVal blnOrderConvertTF As Boolean, ByVal blnAscendingTF As Boolean) As Boolean

            Try
                If intColumnIndex < Me.Columns.Count Then
                    Dim clickEvent As New ColumnClickEventArgs(intColumnIndex)
                    DF_LIST.ListViewAutoSort(Me, clickEvent, True, blnOrderConvertTF, blnAscendingTF)
                End If

                If Me.SelectedItems.Count > 0 Then
                    Me.EnsureVisible(Me.SelectedItems(0).Index)
                End If
            Catch ex As Exception

            End Try
            Return True
        End Function

        Public Function fnSelectTag() As Object
            If Me.SelectedItems.Count > 0 Then
                Return Me.SelectedItems(0).Tag
            Else
                Return Nothing
            End If
        End Function

        Public Function vcGetUpdateTF() As Boolean
            Return BeginUpdateTF
        End Function

        ''' <summary>
        ''' Wrapping the loop in this class's BeginUpdate/EndUpdate mutes the per-item check events.
        ''' The counts are refreshed once in EndUpdate, which also re-sorts and writes the
        ''' completion message.
        ''' </summary>
        Public Sub fnSelectAll()
            Try
                Me.BeginUpdate()
                For Each Item As ListViewItem In Me.Items
                    Item.Checked = True
                Next
            Catch ex As Exception

            Finally
                Me.EndUpdate()
            End Try
        End Sub

        Public Sub fnSelectAllCancel()
            Try
                Me.BeginUpdate()
                For Each Item As ListViewItem In Me.Items
                    Item.Checked = False
                Next
            Catch ex As Exception
            Finally
                Me.EndUpdate()
            End Try
        End Sub

        Public Sub fnSelectInvert()
            Try
                Me.BeginUpdate()
                For Each Item As ListViewItem In Me.Items
                    Item.Checked = Not Item.Checked
                Next
            Catch ex As Exception
            Finally
                Me.EndUpdate()
            End Try

        End Sub

        ''' <summary>
        ''' The arguments are remembered only when sorting is on, so that EndUpdate can repeat the
        ''' same sort.
        ''' </summary>
        Protected Overrides Sub OnColumnClick(ByVal e As System.Windows.Forms.ColumnClickEventArgs)
            MyBase.OnColumnClick(e)

            If AutoSortTF Then
                SelColumnEvent = e
                DF_LIST.ListViewAutoSort(Me, e, True)
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As System.EventArgs)
            MyBase.OnHandleCreated(e)
            ' The check menu is attached only in checkbox mode, and that mode also forces
            ' multi-select.
            If Me.CheckBoxes Then
                Me.ContextMenuStrip = PopMenu
                MultiSelect = True
            End If

            ' The baseline has to be captured before the saved widths are loaded, because
            ' CalculateColumnSize allocates the ColumnWidth array that InitListViewColumnSize
            ' writes into.
            If MaxColumnWidth = 0 Then CalculateColumnSize()
            If blnListSizeSaveTF Then InitListViewColumnSize()

        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As System.EventArgs)
            ' During an update the base handler is skipped too, so SelectedIndexChanged
            ' subscribers are not notified.
            If BeginUpdateTF Then Return
            MyBase.OnSelectedIndexChanged(e)

            If SelectedItems.Count = 0 Then
                SelectedIndex = 0
            Else
                SelectedIndex = SelectedItems(0).Index
            End If
        End Sub

        ''' <summary>
        ''' Declared without Overrides, this hides ListView.BeginUpdate by name. It runs only when
        ''' called through a VistaList reference.
        ''' </summary>
        Public Sub BeginUpdate()
            MyBase.BeginUpdate()
            BeginUpdateTF = True
            ToolLabel1.Text = "리스트를 새로 고치는 중입니다. 잠시 기다려 주세요."
        End Sub

        Public Sub EndUpdate()
            ' The sort is reapplied before the flag is cleared. RefreshListData runs after the
            ' clear, otherwise it would return early.
            MyBase.EndUpdate()
            If Not SelColumnEvent Is Nothing And AutoSortEndUpdateTF Then DF_LIST.ListViewAutoSort(Me, SelColumnEvent, False)
            BeginUpdateTF = False
            RefreshListData()
            ToolLabel1.Text = DF.fnFormatComma(Me.Items.Count) & "건 검색이 완료되었습니다."
        End Sub

        Protected Overrides Sub OnItemChecked(ByVal e As System.Windows.Forms.ItemCheckedEventArgs)
            If BeginUpdateTF Then Return
            MyBase.OnItemChecked(e)
            ' The counts are refreshed only when at most one item is selected.
            If Me.SelectedItems.Count <= 1 Then RefreshListData()
        End Sub

        Protected Overrides Sub OnItemCheck(ByVal e As System.Windows.Forms.ItemCheckEventArgs)
            ' During an update the base handler is skipped, so ItemCheck subscribers get no events
            ' from bulk check changes.
            If BeginUpdateTF Then Return
            MyBase.OnItemCheck(e)
        End Sub

        ''' <summary>
        ''' ReDim with Count gives Count+1 slots. Widths 100, 50 and 150 produce {100,50,150,0} and
        ''' MaxColumnWidth = 300.
        ''' </summary>
        Private Sub CalculateColumnSize()
            Dim I As Integer = 0
            ReDim ColumnWidth(Me.Columns.Count)
            MaxColumnWidth = 0

            For Each ColumnSize As ColumnHeader In Me.Columns
                MaxColumnWidth += ColumnSize.Width
                ColumnWidth(I) = ColumnSize.Width
                I += 1
            Next
        End Sub

        ''' <summary>
        ''' With widths 100, 50 and 150 (total 300) and a control 625 wide, J is 600 and the columns
        ''' become 200, 100 and 300. At 300 or less the baseline widths come back. Math.Round uses
        ''' banker's rounding.
        ''' </summary>
        Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
            If AutoSizeTF And AutoSizeActionTF And MaxColumnWidth > 0 Then
                Dim I As Integer = 0
                Dim J As Integer = 0
                AutoColumnActionTF = False
                J = 0
                J = Me.Size.Width - 25

                If J < 0 Then J = 0

                If J > MaxColumnWidth Then
                    For Each ColumnSize As ColumnHeader In Me.Columns
                        ColumnSize.Width = System.Math.Round((ColumnWidth(I) / (MaxColumnWidth)) * J)
                        I += 1
                    Next
                Else
                    For Each ColumnSize As ColumnHeader In Me.Columns
                        ColumnSize.Width = ColumnWidth(I)
                        I += 1
                    Next
                End If

                AutoColumnActionTF = True
            End If
            MyBase.OnSizeChanged(e)
        End Sub

        ''' <summary>
        ''' Width changes made outside this class's own resizing become the new baseline and, when
        ''' saving is on, are written to the file.
        ''' </summary>
        Protected Overrides Sub OnColumnWidthChanged(ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If AutoColumnActionTF Then
                CalculateColumnSize()
                If blnListSizeSaveTF Then SaveListViewColumnSize()
            End If
        End Sub

        ''' <summary>
        ''' Saved rows for this form and list are copied in row order. If their number differs from
        ''' the column count they are deleted from the data set and the widths stay as designed. Any
        ''' exception is swallowed and leaves the widths unchanged.
        ''' </summary>
        Private Sub InitListViewColumnSize()
            Try
                If File.Exists(XmlFileName) Then
                    dsFormSize.ReadXml(XmlFileName)
                    Dim DR As DataRow
                    Dim Cnt As Integer = 0
                    Dim strWhere As String = ""

                    strWhere = "FormName='" & Me.FindForm.Name & "' AND ListName='" & Me.Name & "'"
                    For Each DR In dsFormSize.Tables("ListViewSize").Select(strWhere)
                        ColumnWidth(Cnt) = DR.Item("Width")
                        Cnt += 1
                    Next
                    If Cnt > 0 Then
                        If Cnt <> Me.Columns.Count Then
                            For Each DR In dsFormSize.Tables("ListViewSize").Select(strWhere)
                                DR.Delete()
                            Next
                        Else
                            Cnt = 0
                            AutoColumnActionTF = False
                            For Each ColumnSize As ColumnHeader In Me.Columns
                                ColumnSize.Width = ColumnWidth(Cnt)
                                Cnt += 1
                            Next
                            AutoColumnActionTF = True
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
        End Sub

        ''' <summary>
        ''' Needs the ListViewSize table loaded by InitListViewColumnSize. Without it the Tables
        ''' lookup yields Nothing and the swallowed exception skips the save. The rows for this list
        ''' are replaced and the whole data set is rewritten.
        ''' </summary>
        Private Sub SaveListViewColumnSize()
            Try
                If File.Exists(XmlFileName) Then
                    Dim DR As DataRow
                    Dim strWhere As String = ""

                    strWhere = "FormName='" & Me.FindForm.Name & "' AND ListName='" & Me.Name & "'"
                    For Each DR In dsFormSize.Tables("ListViewSize").Select(strWhere)
                        DR.Delete()
                    Next

                    For Each ColumnSize As ColumnHeader In Me.Columns
                        DR = dsFormSize.Tables("ListViewSize").NewRow()
                        With DR
                            .Item("FormName") = Me.FindForm.Name
                            .Item("ListName") = Me.Name
                            .Item("Width") = ColumnSize.Width
                        End With
                        dsFormSize.Tables("ListViewSize").Rows.Add(DR)
                    Next
                    dsFormSize.WriteXml(XmlFileName)
                End If
            Catch ex As Exception

            End Try

        End Sub

        ''' <summary>
        ''' The three menu commands delegate to the public check helpers.
        ''' </summary>
        Private Sub OnClickSelectAll(ByVal sender As Object, ByVal e As EventArgs)
            fnSelectAll()
        End Sub

        Private Sub OnClickUnSelectAll(ByVal sender As Object, ByVal e As EventArgs)
            fnSelectAllCancel()
        End Sub

        Private Sub OnClickInvert(ByVal sender As Object, ByVal e As EventArgs)
            fnSelectInvert()
        End Sub

        Public Event evPopMenuOpen(ByVal sender As Object, ByVal e As System.EventArgs)

        ''' <summary>
        ''' Inside the update pair RefreshListData only raises CheckedCountChange. EndUpdate then
        ''' does the real refresh and may also re-sort and rewrite the status message.
        ''' </summary>
        Private Sub OnViewMenu(ByVal sender As Object, ByVal e As EventArgs)
            Try
                Me.BeginUpdate()
                RefreshListData()
            Catch ex As Exception
            Finally
                Me.EndUpdate()
            End Try
        End Sub

        ''' <summary>
        ''' Relays the menu's Opened event to hosts through evPopMenuOpen, passing the menu as
        ''' sender.
        ''' </summary>
        Private Sub OnPopMenuOpen(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent evPopMenuOpen(sender, e)
        End Sub

    End Class
#End Region

End Class
