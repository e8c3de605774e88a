' Edits one row of the SavedMessage table in a dialog. When Idx is set above zero, Load copies
' that row into the division, title and message inputs. OK then validates the inputs and either
' inserts a new row (Idx 0) or updates the row whose no equals Idx, and closes the dialog with
' DialogResult OK. Both handlers share one connection and one command: each opens the connection,
' clears the parameters, adds its own, and closes the connection in Finally. Choosing the first
' division entry (index 0) disables the title and makes it optional.
Imports System.Data.SqlClient

Public Class frmSavedMessageAdd
    Inherits System.Windows.Forms.Form

#Region "폼내 공용변수 선언부"

    Private strConn As New SqlConnection(DBCONN.ConnectionString)
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader

    ''' <summary>
    ''' Set by the caller before the form loads; 0 means add mode, and any positive value names the
    ''' row to load and later update.
    ''' </summary>
    Public Idx As Integer = 0

#End Region

    Private Sub frmSavedMessageAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Idx > 0 Then
            Try
                Me.Cursor = Cursors.WaitCursor
                strConn.Open()
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "SELECT No, s_Div, s_Title, s_Message FROM SavedMessage WHERE no = @Idx"
                With cmdSQL.Parameters
                    ' Clearing matters because the same command object also carries the parameters
                    ' from btnOK_Click.
                    .Clear()
                    .Add("@Idx", SqlDbType.Int).Value = Idx
                End With

                dr = cmdSQL.ExecuteReader()
                If dr.HasRows Then
                    While dr.Read()
                        Me.cboSavedDiv.Text = dr("s_Div")
                        Me.txtSavedTitle.Text = dr("s_Title")
                        Me.txtSavedMessage.Text = dr("s_Message")
                    End While
                End If
                dr.Close()
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If cboSavedDiv.Text.Length = 0 Then
            MsgBox("저장메시지의 구분명을 선택하세요.", MsgBoxStyle.Exclamation)
            cboSavedDiv.Focus()
            Exit Sub
        End If

        ' The title is optional only for division index 0; typed text that matches no list entry
        ' gives SelectedIndex -1, so the title is still required.
        If txtSavedTitle.Text.Length = 0 And cboSavedDiv.SelectedIndex <> 0 Then
            MsgBox("저장메시지의 제목을 입력하세요.", MsgBoxStyle.Information)
            txtSavedTitle.Focus()
            Exit Sub
        End If

        If txtSavedMessage.Text.Length = 0 Then
            MsgBox("저장메시지의 내용을 입력하세요.", MsgBoxStyle.Information)
            txtSavedMessage.Focus()
            Exit Sub
        End If

        Try
            strConn.Open()

            If Idx = 0 Then
                cmdSQL.CommandType = CommandType.Text
                ' ISNULL gives the first row on an empty table OrderNumber 1; if the current
                ' maximum is 7, the new row gets 8.
                cmdSQL.CommandText = "INSERT INTO SavedMessage(s_div, s_title, s_message, OrderNumber) " & _
                    "SELECT @s_div, @s_title, @s_message, ISNULL(MAX(OrderNumber), 0) + 1 FROM SavedMessage "
            Else
                cmdSQL.CommandType = CommandType.Text
                cmdSQL.CommandText = "UPDATE SavedMessage SET s_div = @s_div, s_title = @s_title, s_message = @s_message WHERE no = @Idx"
            End If

            With cmdSQL.Parameters
                .Clear()
                ' Added for both statements, though only the UPDATE refers to it.
                .Add("@idx", SqlDbType.Int).Value = Idx
                .Add("@s_div", SqlDbType.VarChar).Value = Me.cboSavedDiv.Text
                .Add("@s_title", SqlDbType.VarChar).Value = Me.txtSavedTitle.Text
                .Add("@s_message", SqlDbType.VarChar).Value = Me.txtSavedMessage.Text
            End With

            cmdSQL.ExecuteNonQuery()

            ' Setting DialogResult closes the modal form; after an exception it stays unset, so
            ' the form remains open for another try.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    Private Sub cboSavedDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSavedDiv.SelectedIndexChanged
        ' Keeps the input in line with the title rule in btnOK_Click.
        If cboSavedDiv.SelectedIndex = 0 Then
            lblSavedTitle.Enabled = False
            txtSavedTitle.Enabled = False
        Else
            lblSavedTitle.Enabled = True
            txtSavedTitle.Enabled = True
        End If
    End Sub

End Class
