' A single entry line inside a calendar cell, showing an icon from a shared ImageList and a name
' shortened to fit the label width. The creating cell passes category, index, image, name and
' colour to the constructor, then sets image list, tooltip and context menu; Load applies the
' image and name and docks the item to the top. Hovering swaps to highlight colours, and a
' double-click raises ItemDoubleClick with the category and index given at construction.
Imports System.Data
Imports System.Text
Public Class ucCalendarCellItem

    Private ItemDiv As String = ""
    Private ItemIdx As Integer = 0
    Private ItemImage As Integer = 0
    Private ItemName As String = ""
    Private ItemColor As Color = Color.Black
    Public Shadows Event ItemDoubleClick(ByVal ItemDiv As String, ByVal ItemIdx As Integer)
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal InItemDiv As String, ByVal InIdx As Integer, ByVal InItemImage As Integer, ByVal InItemName As String, ByVal InItemColor As Color)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ItemDiv = InItemDiv
        ItemIdx = InIdx
        ItemImage = InItemImage
        ItemName = InItemName
        ItemColor = InItemColor
    End Sub


    Public Shadows Property fnPopMenuCellitem() As ContextMenuStrip
        Get
            Return Me.ContextMenuStrip
        End Get

        Set(ByVal Value As ContextMenuStrip)
            Me.ContextMenuStrip = Value
        End Set
    End Property

    Private Sub ucCalendarCellItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblItemImage.ImageIndex = ItemImage
        SetItemName()

        Me.Dock = DockStyle.Top

    End Sub

    ''' <summary>
    ''' Re-fits the name whenever the label is resized, such as when the docked item widens with its
    ''' cell.
    ''' </summary>
    Private Sub lblItemName_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblItemName.SizeChanged
        SetItemName()
    End Sub

    Private Sub SetItemName()
        Try
            Dim PutCount As Integer = 0
            Dim TempCount As Integer = 0
            Dim fitString As String = ""

            ' Estimates the text width at six pixels per byte of the name in the system default
            ' encoding, counting the five leading spaces; a 10-byte name gives (10+5)*6+5 = 95.
            PutCount = (System.Text.Encoding.Default.GetByteCount(ItemName) + 5) * 6 + 5
            If PutCount > lblItemName.Width Then
                ' Cut length in bytes is the label width in six-pixel units minus seven, at least
                ' two; a width of 80 gives 13-7 = 6 bytes.
                TempCount = Math.Floor(lblItemName.Width / 6) - 7

                If TempCount < 2 Then TempCount = 2
                ' Cutting by bytes can split a multi-byte character; trailing '?' characters in
                ' the decoded prefix are trimmed before the ellipsis is added.
                fitString = System.Text.Encoding.Default.GetString(System.Text.Encoding.Default.GetBytes(ItemName), 0, TempCount).TrimEnd(CType("?", Char))
                Me.lblItemName.Text = "     " & fitString & "…"
            Else
                Me.lblItemName.Text = "     " & ItemName
            End If

            Me.lblItemName.ForeColor = ItemColor
        Catch ex As Exception

        End Try
    End Sub
    Public WriteOnly Property fnSetImageList() As ImageList
        Set(ByVal value As ImageList)
            Me.lblItemImage.ImageList = value
        End Set
    End Property


    Public WriteOnly Property fnSetToolTip() As String
        Set(ByVal value As String)
            Me.ToolTip1.SetToolTip(Me.lblItemName, value)
        End Set
    End Property

    Private Sub lblItemName_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblItemName.MouseEnter
        Me.lblItemName.ForeColor = Color.White
        Me.lblItemName.BackColor = Color.FromKnownColor(KnownColor.Highlight)
        Me.Parent.Focus()
    End Sub

    ''' <summary>
    ''' Restores the colour set in SetItemName, with white as the resting background.
    ''' </summary>
    Private Sub lblItemName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblItemName.MouseLeave
        Me.lblItemName.ForeColor = ItemColor
        Me.lblItemName.BackColor = Color.White
    End Sub

    Private Sub lblItemName_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblItemName.DoubleClick
        RaiseEvent ItemDoubleClick(ItemDiv, ItemIdx)
    End Sub
End Class
