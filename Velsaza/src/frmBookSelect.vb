Imports NControlLibrary

''' <summary>
''' 수납할 때 팔 교재를 고른다(Book). 체크한 교재의 0 교재명, 1 교재비를 수납 화면이 읽고,
''' BookPrice는 그 합계다.
''' </summary>
Public Class frmBookSelect
    ''' <summary>
    ''' Sum of the prices of the checked books, recomputed on every check change.
    ''' </summary>
    Public BookPrice As Integer = 0

    Private Sub frmBookSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A reused instance keeps its rows and check marks instead of loading again.
        If lvBook.Items.Count > 0 Then Exit Sub
        For Each r As DataRow In fnMemberTable("SELECT b_title, b_price, b_stock FROM Book WHERE b_isuse=1 ORDER BY b_title").Rows
            With lvBook.Items.Add(r("b_title").ToString)
                ' Concatenating "" turns a NULL price into an empty string, which Val reads as 0,
                ' so column 1 always holds a whole number that ItemChecked can parse.
                .SubItems.Add(CInt(Val(r("b_price") & "")).ToString)
                .SubItems.Add(r("b_stock").ToString)
            End With
        Next
    End Sub

    Private Sub lvBook_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvBook.ItemChecked
        ' The total is rebuilt from all checked rows, e.g. 12000 and 8000 checked gives 20000, and
        ' unchecking the first gives 8000.
        BookPrice = 0
        For Each itm As ListViewItem In lvBook.CheckedItems
            BookPrice += CInt(itm.SubItems(1).Text)
        Next
        txtTotal.Text = NPASS.FormatComma(BookPrice)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
