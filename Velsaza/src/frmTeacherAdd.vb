' A dialog that adds a teacher row, or edits one when idx is positive. Load reads that row by its
' key into the boxes and keeps the stored name in OldName. The OK click then renames matching rows
' in Member_Subject and Subject before updating Teacher. Both handlers share one connection and
' command, each opening and closing it, so idx must be set before the form loads.
Imports System.Data.SqlClient
Public Class frmTeacherAdd
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Set by the caller before showing the form: 0 means a new teacher, a positive value is the
    ''' Teacher.no key to edit.
    ''' </summary>
    Public idx As Integer = 0
    ''' <summary>
    ''' Remembers the name as loaded so the edit can find rows that reference the teacher by name;
    ''' stays empty for a new teacher.
    ''' </summary>
    Dim OldName As String = ""

    Private Sub frmTeacherAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        If idx > 0 Then
            Try
                Cursor = Cursors.WaitCursor
                strConn.Open()

                cmdSQL.CommandText = "SELECT name, major, mobile FROM Teacher WHERE no=@idx "

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@idx", SqlDbType.Int).Value = idx
                End With

                dr = cmdSQL.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        OldName = dr("name")

                        txtTeacher.Text = dr("name")
                        txtTeacherMajor.Text = dr("major")
                        ' The mobile value is stored as three hyphen-separated parts, so
                        ' "010-1234-5678" fills the boxes with "010", "1234" and "5678".
                        cboTel1.Text = dr("mobile").ToString.Split("-")(0)
                        txtTel2.Text = dr("mobile").ToString.Split("-")(1)
                        txtTel3.Text = dr("mobile").ToString.Split("-")(2)
                    End While
                End If
                dr.Close()
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Finally
                strConn.Close()
                Cursor = Cursors.Default
            End Try
        End If

        txtTeacher.Focus()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Only the name is required; empty phone boxes are still joined into "--".
        If txtTeacher.Text.Length = 0 Then
            MsgBox("선생님 이름을 입력하세요.", vbExclamation)
            txtTeacher.Focus()
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()

            ' One parameter set serves both branches; the INSERT simply leaves @idx and @OldName
            ' unused.
            With cmdSQL.Parameters
                .Clear()
                .Add("@idx", SqlDbType.Int).Value = idx
                .Add("@name", SqlDbType.VarChar).Value = txtTeacher.Text
                .Add("@OldName", SqlDbType.VarChar).Value = OldName
                .Add("@major", SqlDbType.VarChar).Value = txtTeacherMajor.Text
                .Add("@mobile", SqlDbType.VarChar).Value = cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text
            End With

            If idx = 0 Then '신규 등록
                cmdSQL.CommandText = "INSERT INTO Teacher(name, major, mobile, islogin) VALUES(@name, @major, @mobile, 0) "
            Else '수정
                ' Runs before the Teacher update so the name change carries over to tables that
                ' store the teacher by name rather than by key.
                cmdSQL.CommandText = "UPDATE Member_Subject SET Teacher=@Name " & _
                                            "WHERE Teacher=@OldName" & _
                                    "; UPDATE Subject SET Teacher=@Name " & _
                                            "WHERE Teacher=@OldName "
                cmdSQL.ExecuteNonQuery()

                cmdSQL.CommandText = "UPDATE Teacher SET name=@name, major=@major, mobile=@mobile WHERE no=@idx "
            End If
            cmdSQL.ExecuteNonQuery()

            If idx = 0 Then
                fnAddWorking("새 선생님 등록")
                ShowMsg("새 선생님이 등록되었습니다.", MsgStyle.Success)
            Else
                fnAddWorking("선생님 정보 수정")
                ShowMsg("선생님 정보를 수정하였습니다.", MsgStyle.Success)
            End If
            ' Closes the modal dialog with OK so the caller can refresh; on an exception the form
            ' stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try

    End Sub


End Class
