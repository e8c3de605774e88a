Imports System.Data.SqlClient

''' <summary>
''' The phone book (Phonebook): search, add, modify and remove entries. A positive idx set before
''' showing (frmCallingAdd) selects that entry.
''' </summary>
Public Class frmPhoneBook

    ''' <summary>
    ''' The Phonebook.no to select when GetList rebuilds the list. btnModify also sets it to the
    ''' entry being edited, so that entry stays selected after the refresh.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmPhoneBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        GetList()
    End Sub

    Private Sub GetList()
        ' Each call opens its own connection; the Finally closes it and restores the cursor even
        ' if the query throws.
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            Cursor = Cursors.WaitCursor
            conn.Open()
            cmd.CommandText = "SELECT no, p_Office, p_phone, p_Tel, p_fax FROM Phonebook " & _
                "WHERE p_Office LIKE @kw OR p_phone LIKE @kw OR p_Tel LIKE @kw OR p_fax LIKE @kw ORDER BY p_Office"
            ' One pattern is matched against all four columns. An empty box becomes "%%", which
            ' matches any non-null value, so the whole book is listed.
            cmd.Parameters.Add("@kw", SqlDbType.VarChar).Value = "%" & txtKeyword.Text.Trim & "%"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            lvList.BeginUpdate()
            lvList.Items.Clear()
            Do While dr.Read
                ' The first column shows no, and Tag keeps it as an Integer for modify and remove.
                Dim item As New ListViewItem(CStr(dr("no")))
                item.SubItems.Add(CStr(dr("p_Office")))
                item.SubItems.Add(CStr(dr("p_phone")))
                item.SubItems.Add(CStr(dr("p_Tel")))
                item.SubItems.Add(CStr(dr("p_fax")))
                item.Tag = CInt(dr("no"))
                lvList.Items.Add(item)
                ' Selection is set while the items are added, so it tracks idx without a second
                ' pass.
                If CInt(dr("no")) = idx Then item.Selected = True
            Loop
            lvList.EndUpdate()
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        GetList()
    End Sub

    Private Sub txtKeyword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeyword.KeyDown
        If e.KeyCode = Keys.Enter Then GetList()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frm As New frmPhoneBookAdd
        ' The list is reloaded only when the add dialog reports OK.
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    ''' <summary>
    ''' Also handles double-click on a row. Only the first selected item is used.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click, lvList.DoubleClick
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        Dim frm As New frmPhoneBookAdd
        frm.idx = CInt(lvList.SelectedItems(0).Tag)
        idx = frm.idx
        If frm.ShowDialog = DialogResult.OK Then GetList()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lvList.SelectedItems.Count = 0 Then Exit Sub
        ' Deletion goes ahead only on an explicit Yes.
        If MsgBox("선택한 전화번호를 삭제하시겠습니까?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "DELETE FROM Phonebook WHERE no=@idx"
            cmd.Parameters.Add("@idx", SqlDbType.Int).Value = CInt(lvList.SelectedItems(0).Tag)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
        ' The list is reloaded even if the delete failed, so it shows what the table now holds.
        GetList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
