''' <summary>
''' Icon picker dialog: selecting a list item stores its position in the public ImageIndex, and
''' double-clicking the list or pressing OK closes with DialogResult.OK, even if nothing was
''' selected, leaving ImageIndex at 0 or its last value.
''' </summary>
Public Class frmLevelIconChange
    Public ImageIndex As Integer = 0
    Public Sub New()
        MyBase.New()

        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    Private Sub lvIcon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcon.SelectedIndexChanged
        ' Clearing the selection keeps the previous ImageIndex rather than resetting it.
        If lvIcon.SelectedItems.Count = 0 Then Exit Sub
        Try
            ImageIndex = lvIcon.SelectedItems(0).Index
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try
    End Sub

    Private Sub lvIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcon.DoubleClick
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = DialogResult.OK
    End Sub

End Class
