' Lets the user pick an MMS image in two steps: a group list on one side chooses which preset
' images fill the image list. Picking an image stores its image index in the base form's intIdx
' and its image-list key as the file name. OK or a double-click closes the dialog with OK, but
' only once an image is picked. Load has to run first, because it swaps in the image list from DF
' and selects the first group. Callers read GetIdx and GetImageFileName after the dialog returns.
Imports System.Drawing
Public Class frmMmsImage
    Inherits frm0ShowDialog

    ''' <summary>
    ''' Holds the image-list key of the picked image, and is reset to empty whenever no image is
    ''' selected.
    ''' </summary>
    Dim strImageFilaName As String = String.Empty
    Public Sub New()
        ' Chains to the icon overload with Nothing, so the form gets no custom icon.
        Me.New(Nothing)
    End Sub
    Public Sub New(ByVal icIcon As Icon)
        Me.InitializeComponent()
        Me.Icon = icIcon
    End Sub

    Private Sub frmMmsImage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Empties the designer's list, then replaces the reference with the list from DF. The
        ' ListView is re-pointed on the next line, since it would otherwise keep the emptied list.
        imgMMS.Images.Clear()
        imgMMS = DF.fnGetMmsImageList()
        lvImage.LargeImageList = imgMMS

        ' The position of each group entry maps to Case 0, 1 and 2 below, so their order must
        ' match the Select Case.
        lvSmsGroup.Items.Add("학원업무", 0)
        lvSmsGroup.Items.Add("기념", 0)
        lvSmsGroup.Items.Add("명절", 0)
        ' Selecting the first group raises SelectedIndexChanged, which fills lvImage on opening.
        lvSmsGroup.Items(0).Selected = True
    End Sub
    Public ReadOnly Property GetIdx() As Integer
        Get
            ' Returns -1 while no image is selected.
            Return MyBase.intIdx
        End Get
    End Property
    Public ReadOnly Property GetImageFileName() As String
        Get
            Return strImageFilaName
        End Get
    End Property
    Private Sub lvSmsGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvSmsGroup.SelectedIndexChanged
        ' Switching groups also raises this event while nothing is selected, so the images already
        ' shown are kept.
        If (lvSmsGroup.SelectedItems.Count = 0) Then
            Exit Sub
        End If

        Try
            lvImage.BeginUpdate()
            lvImage.Items.Clear()

            ' Each item uses the same number as its image index and as its key index, so its Tag
            ' is the key of the picture it shows. For example, "생일3" shows image 15 and is tagged
            ' with Keys(15). If a number is past the end of the list, the exception is swallowed
            ' and the items added so far remain.
            Select Case lvSmsGroup.SelectedItems(0).Index
                Case 1
                    lvImage.Items.Add("생일1", 0).Tag = imgMMS.Images.Keys(0)
                    lvImage.Items.Add("생일2", 1).Tag = imgMMS.Images.Keys(1)
                    lvImage.Items.Add("생일3", 15).Tag = imgMMS.Images.Keys(15)
                    lvImage.Items.Add("생일4", 16).Tag = imgMMS.Images.Keys(16)
                    lvImage.Items.Add("입학1", 4).Tag = imgMMS.Images.Keys(4)
                    lvImage.Items.Add("입학2", 5).Tag = imgMMS.Images.Keys(5)
                    lvImage.Items.Add("입학3", 19).Tag = imgMMS.Images.Keys(19)
                    lvImage.Items.Add("입학4", 20).Tag = imgMMS.Images.Keys(20)
                    lvImage.Items.Add("졸업1", 6).Tag = imgMMS.Images.Keys(6)
                    lvImage.Items.Add("졸업2", 7).Tag = imgMMS.Images.Keys(7)
                Case 0
                    lvImage.Items.Add("신규등록1", 21).Tag = imgMMS.Images.Keys(21)
                    lvImage.Items.Add("신규등록2", 22).Tag = imgMMS.Images.Keys(22)
                    lvImage.Items.Add("개강1", 10).Tag = imgMMS.Images.Keys(10)
                    lvImage.Items.Add("개강2", 23).Tag = imgMMS.Images.Keys(23)
                    lvImage.Items.Add("개강3", 24).Tag = imgMMS.Images.Keys(24)
                    lvImage.Items.Add("특강안내1", 25).Tag = imgMMS.Images.Keys(25)
                    lvImage.Items.Add("특강안내2", 26).Tag = imgMMS.Images.Keys(26)
                    lvImage.Items.Add("휴강1", 17).Tag = imgMMS.Images.Keys(17)
                    lvImage.Items.Add("휴강2", 18).Tag = imgMMS.Images.Keys(18)
                    lvImage.Items.Add("여름방학1", 11).Tag = imgMMS.Images.Keys(11)
                    lvImage.Items.Add("여름방학2", 27).Tag = imgMMS.Images.Keys(27)
                    lvImage.Items.Add("여름방학3", 28).Tag = imgMMS.Images.Keys(28)
                    lvImage.Items.Add("여름방학4", 29).Tag = imgMMS.Images.Keys(29)
                    lvImage.Items.Add("겨울방학2", 12).Tag = imgMMS.Images.Keys(12)
                Case 2
                    lvImage.Items.Add("설날1", 8).Tag = imgMMS.Images.Keys(8)
                    lvImage.Items.Add("설날2", 9).Tag = imgMMS.Images.Keys(9)
                    lvImage.Items.Add("추석1", 2).Tag = imgMMS.Images.Keys(2)
                    lvImage.Items.Add("추석2", 3).Tag = imgMMS.Images.Keys(3)
                    lvImage.Items.Add("크리스마스1", 13).Tag = imgMMS.Images.Keys(13)
                    lvImage.Items.Add("크리스마스2", 14).Tag = imgMMS.Images.Keys(14)
            End Select
        Catch ex As Exception
        Finally
            lvImage.EndUpdate()

        End Try
    End Sub

    Private Sub lvImage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImage.SelectedIndexChanged
        If (lvImage.SelectedItems.Count = 0) Then
            ' Clearing lvImage on a group change lands here with no selection, so a choice from
            ' the previous group is dropped.
            MyBase.intIdx = -1
            strImageFilaName = String.Empty
        Else
            MyBase.intIdx = lvImage.SelectedItems(0).ImageIndex
            strImageFilaName = CStr(lvImage.SelectedItems(0).Tag)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call ItemSelect()
    End Sub
    Private Sub lvImage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvImage.DoubleClick
        Call ItemSelect()
    End Sub
    Private Sub ItemSelect()
        ' Setting DialogResult closes the modal form; with no image picked, the dialog stays open.
        If MyBase.intIdx = -1 Then Exit Sub
        MyBase.DialogResult = DialogResult.OK
    End Sub

End Class
