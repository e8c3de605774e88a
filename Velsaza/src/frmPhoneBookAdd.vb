Imports System.Data.SqlClient

''' <summary>
''' One phone book entry (Phonebook: p_Office name, p_Tel, p_phone, p_fax). idx 0 adds a new entry,
''' a positive idx loads and updates that one. Callers set cboTel1/txtTel2/txtTel3 for a new number.
''' </summary>
Public Class frmPhoneBookAdd

    ''' <summary>
    ''' 0 means a new entry, which is inserted. A positive value is the Phonebook.no that is loaded
    ''' and then updated.
    ''' </summary>
    Public idx As Integer = 0

    Private Sub frmPhoneBookAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For a new entry nothing is loaded, so any values the caller placed in the controls
        ' before showing remain.
        If idx = 0 Then Exit Sub
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            cmd.CommandText = "SELECT p_Office, p_phone, p_Tel, p_fax FROM Phonebook WHERE no=@idx"
            cmd.Parameters.Add("@idx", SqlDbType.Int).Value = idx
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                txtPhoneTitle.Text = CStr(dr("p_Office"))
                txtPhone.Text = CStr(dr("p_phone"))
                txtFax.Text = CStr(dr("p_fax"))
                ' A p_Tel with exactly two hyphens, such as "02-123-4567", fills cboTel1, txtTel2
                ' and txtTel3. Any other shape, such as "1234567", goes whole into txtTel2.
                Dim tel() As String = CStr(dr("p_Tel")).Split("-"c)
                If tel.Length = 3 Then
                    cboTel1.Text = tel(0)
                    txtTel2.Text = tel(1)
                    txtTel3.Text = tel(2)
                Else
                    txtTel2.Text = CStr(dr("p_Tel"))
                End If
            End If
            dr.Close()
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtPhoneTitle.Text.Trim = "" Then
            MsgBox("이름(업체)을 입력하세요.", MsgBoxStyle.Exclamation)
            txtPhoneTitle.Focus()
            Exit Sub
        End If
        Dim tel As String = txtTel2.Text
        ' Reverses the load split. If the first or the third part is filled, the three are joined,
        ' so "02", "123", "4567" gives "02-123-4567". With both empty, txtTel2 alone is saved, so
        ' an unsplit number comes back unchanged.
        If cboTel1.Text <> "" Or txtTel3.Text <> "" Then tel = cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text
        Dim conn As New SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlCommand = conn.CreateCommand
        Try
            conn.Open()
            If idx = 0 Then
                cmd.CommandText = "INSERT INTO Phonebook(p_Office, p_phone, p_Tel, p_fax) VALUES(@p_Office, @p_phone, @p_Tel, @p_fax)"
            Else
                cmd.CommandText = "UPDATE Phonebook SET p_Office=@p_Office, p_phone=@p_phone, p_Tel=@p_Tel, p_fax=@p_fax WHERE no=@idx"
            End If
            With cmd.Parameters
                ' @idx is added in both cases, but only the UPDATE text refers to it.
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@p_Office", SqlDbType.VarChar).Value = txtPhoneTitle.Text.Trim
                .Add("@p_phone", SqlDbType.VarChar).Value = txtPhone.Text.Trim
                ' Unlike the name, phone and fax, the joined tel value is not trimmed.
                .Add("@p_Tel", SqlDbType.VarChar).Value = tel
                .Add("@p_fax", SqlDbType.VarChar).Value = txtFax.Text.Trim
            End With
            cmd.ExecuteNonQuery()
            ' OK is set only after the command ran without an exception. On failure the error is
            ' reported and the dialog stays open.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            conn.Close()
        End Try
    End Sub
End Class
