' A picture button that uses one integer index to pick the same slot from four image lists:
' normal, hover, pressed and disabled. Its mouse handlers swap the background image among them.
' Clicks on the two inner buttons and a mouse press on the control all go through ButtonClick,
' which raises the public Click only after Load has run and while the button is enabled. Property
' setters used before Load only store their values; Load clamps the index and draws the first
' image.
Imports System.ComponentModel

<DefaultEvent("Click")> _
Public Class NControlMiniButton

    Public Event Click(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub btnHiddenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHiddenButton.Click

        Call ButtonClick(Me, e)
    End Sub
    Private Sub btnMiniButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Call ButtonClick(Me, e)
    End Sub
    Private Sub btnFocus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFocus.Click

        Call ButtonClick(Me, e)
    End Sub
    ''' <summary>
    ''' Every click source passes through this one gate; a press on the control raises Click at
    ''' once, with no wait for release.
    ''' </summary>
    Private Sub ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        If Not (Me.SetEnabled) Then Exit Sub ' 비활성일 경우
        RaiseEvent Click(sender, e)
    End Sub

    Private Sub NControlMiniButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        If Not (Me.SetEnabled) Then Exit Sub ' 비활성일 경우
        ' Hover shows the imgButtonsOver image at the same index, and MouseLeave puts the normal
        ' imgButtons image back.
        Me.BackgroundImage = Me.imgButtonsOver.Images(Me.Buttons)
    End Sub

    Private Sub NControlMiniButton_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        If Not (Me.SetEnabled) Then Exit Sub ' 비활성일 경우
        Me.BackgroundImage = Me.imgButtons.Images(Me.Buttons)
    End Sub

    ''' <summary>
    ''' This index is used for all four image lists and is the value behind both ButtonType and
    ''' ButtonType2; for example, TypeClose stores 19.
    ''' </summary>
    Private Buttons As Integer = 0

    ''' <summary>
    ''' Values run from 0 to 27 in image slot order, so 27 is the highest index that Load allows.
    ''' </summary>
    Public Enum ButonTypeText
        TypeSearch = 0
        TypePrev = 1
        TypeNext = 2
        TypeToday = 3
        TypeModify = 4
        TypeRemove = 5
        TypeMap = 6

        Type10Milion = 7
        Type1Milion = 8
        Type1Thousand = 9
        TypeReset = 10
        TypePhoto = 11
        TypeDiscount = 12

        TypeWeek = 13
        TypeMonth = 14
        TypeOK = 15
        TypeAdd = 16
        TypeAll = 17
        TypeOpen = 18
        TypeClose = 19
        TypeTerm = 20
        TypeTermMonth = 21
        TypeOption = 22

        TypeCall = 23

        TypeListAll = 24
        TypeListDial = 25
        TypeListReceive = 26
        TypeListAbsent = 27

    End Enum

    ''' <summary>
    ''' The older names for ButtonType; each value is an index of ButonTypeText.
    ''' </summary>
    Public Enum ButtonTypes
        ''' <summary>
        ''' TextNormal and ZIP both resolve to 0, the search image, and CLOSE resolves to 19.
        ''' </summary>
        TextNormal = ButonTypeText.TypeSearch
        ZIP = ButonTypeText.TypeSearch
        CLOSE = ButonTypeText.TypeClose
    End Enum

    Public Property ButtonType() As Integer
        Get
            Return Buttons
        End Get
        Set(ByVal value As Integer)
            ' Before Load, SetButtonImage returns at once, so the new value shows only when Load
            ' draws it.
            Buttons = value
            Call SetButtonImage()
        End Set
    End Property

    Public Property ButtonType2() As NControlMiniButton.ButonTypeText
        Get
            Return Buttons
        End Get
        Set(ByVal value As NControlMiniButton.ButonTypeText)
            Buttons = value
            Call SetButtonImage()
        End Set
    End Property

    ''' <summary>
    ''' SetButtonImage also copies this flag into Me.Enabled, so a disabled button stops getting its
    ''' own mouse events too.
    ''' </summary>
    Private SetEnabled As Boolean = True
    ' 버튼 실행 가능
    Public Property ButtonEnabled() As Boolean
        Get
            Return SetEnabled
        End Get
        Set(ByVal value As Boolean)
            SetEnabled = value
            Call SetButtonImage()
        End Set
    End Property
    Private FormLoadComplete As Boolean = False
    Private Sub NControlMiniButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The index is clamped only from above: a stored 40 becomes 27, which is TypeListAbsent.
        If Buttons > 27 Then
            Buttons = 27
        End If
        ' The flag has to be set before SetButtonImage is called, because that method returns
        ' without drawing until the flag is true.
        FormLoadComplete = True
        Call SetButtonImage()
    End Sub

    Private Sub SetButtonImage()
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        Me.Enabled = SetEnabled
        If SetEnabled Then
            Me.BackgroundImage = Me.imgButtons.Images(Me.Buttons)
        Else
            Me.BackgroundImage = Me.imgButtonsNo.Images(Me.Buttons)
        End If
    End Sub
    Private Sub NControlMiniButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        If Not (Me.SetEnabled) Then Exit Sub ' 버튼 사용 불가능!
        ' The pressed image appears and Click fires on the press itself; MouseUp later restores
        ' the normal image.
        Me.BackgroundImage = Me.imgButtonsClick.Images(Me.Buttons)
        Call ButtonClick(sender, e)
    End Sub

    Private Sub NControlMiniButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If Not (Me.FormLoadComplete) Then Exit Sub ' 폼 로드된 후에만 반응 하세요.!!
        If Not (Me.SetEnabled) Then Exit Sub ' 버튼 사용 불가능!
        Me.BackgroundImage = Me.imgButtons.Images(Me.Buttons)
    End Sub

    Private Sub btnHiddenButton_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHiddenButton.GotFocus
        ' btnFocus is visible only while the hidden button holds keyboard focus, so it marks
        ' focus, and a click on it also goes through ButtonClick.
        Me.btnFocus.Visible = True
    End Sub

    Private Sub btnHiddenButton_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHiddenButton.Leave
        Me.btnFocus.Visible = False
    End Sub
End Class
