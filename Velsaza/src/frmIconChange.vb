''' <summary>
''' Lets the user pick an icon from a list, storing the chosen item's index in ImageIndex and
''' closing with OK on double-click or the OK button.
''' </summary>
Public Class frmIconChange
    Public ImageIndex As Int32 = 0
    Private Sub lvIcon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcon.SelectedIndexChanged
        ' Deselection also raises this event with nothing selected, so exiting here keeps the last
        ' stored index.
        If lvIcon.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Try

            ImageIndex = lvIcon.SelectedItems.Item(0).Index

        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub
    Private Sub lvIcon_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcon.DoubleClick
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
