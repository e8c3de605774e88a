' A timed dialog lists up to three members whose stored resident number ends with, or whose mobile
' number's last eight digits equal, UserTypeNumber. Callers set JuminOrPhoneTF and UserTypeNumber,
' and may change LimitTime, before showing it, because Load runs one query based on those values.
' The query fills three photo and name slots and keeps each member code in the name box's Tag.
' Numpad keys 1 to 3 copy that Tag into SelectedMemberCode and set DialogResult OK, while 7 or the
' timer reaching zero sets Cancel. One connection and one command are shared by both query
' methods, which open the connection and close it in Finally.
Imports System.Data
Imports System.Data.SqlClient

Public Class frmMemberSelect

    ''' <summary>
    ''' Created together with the form. Each query opens this connection and closes it again, so
    ''' only one query can run at a time.
    ''' </summary>
    Private strConn As New SQLClient.SqlConnection(DBCONN.ConnectionString())
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlClient.SqlDataReader

    ''' <summary>
    ''' True matches on the resident number and False on the mobile number. It is read only in Load.
    ''' </summary>
    Public JuminOrPhoneTF As Boolean = True
    Public UserTypeNumber As String = ""
    Public SelectedMemberCode As String = ""
    ''' <summary>
    ''' Counted down by one on each Timer tick.
    ''' </summary>
    Public LimitTime As Integer = 10
    ''' <summary>
    ''' Set only when a third row arrives. Key 3 tests this flag instead of the Tag.
    ''' </summary>
    Private Num3Enabled As Boolean = False

    Private Sub frmMemberSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.JuminOrPhoneTF Then
            Me.UpdateList_Jumin()
        Else
            Me.UpdateList_Phone()
        End If

        Me.Timer.Start()
    End Sub
    ''' <summary>
    ''' Compares the last seven characters of Jumin with UserTypeNumber. For example, "1234567"
    ''' matches any Jumin ending in those characters. The query has no ORDER BY, so which three rows
    ''' fill the slots depends on the server's row order. Any further rows are read but match no
    ''' Case.
    ''' </summary>
    Private Sub UpdateList_Jumin()
        Try
            strConn.Open()

            With Me.cmdSQL
                .CommandType = CommandType.Text
                .CommandText = "SELECT Code, Name FROM Member WHERE RIGHT(Jumin, 7) = @UserTypeNumber "
                With .Parameters
                    .Clear()
                    .Add("@UserTypeNumber", SqlDbType.VarChar).Value = Me.UserTypeNumber
                End With
            End With

            dr = cmdSQL.ExecuteReader
            ' Starts at 1 so the first row fills slot 1.
            Dim ListCount As Integer = 1
            If dr.HasRows Then
                While dr.Read
                    Select Case ListCount
                        Case 1
                            Me.picMemberPhoto1.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName1.Tag = dr("Code")
                            Me.txtName1.Text = dr("Name")
                        Case 2
                            Me.picMemberPhoto2.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName2.Tag = dr("Code")
                            Me.txtName2.Text = dr("Name")
                        Case 3
                            Me.picMemberPhoto3.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName3.Tag = dr("Code")
                            Me.txtName3.Text = dr("Name")
                            Me.Num3Enabled = True
                    End Select
                    ListCount += 1
                End While
            End If

        Catch ex As Exception
            Me.txtMessage.Text = ex.Message
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' LEN runs before REPLACE, so hyphens count toward the length test. For example,
    ''' "010-1234-5678" is 13 characters long, passes the test, and is compared as "12345678".
    ''' Numbers of 10 characters or fewer are excluded.
    ''' </summary>
    Private Sub UpdateList_Phone()
        Try
            strConn.Open()

            With Me.cmdSQL
                .CommandType = CommandType.Text
                .CommandText = "SELECT Code, Name FROM Member WHERE LEN(Mobile2) > 10 AND RIGHT(REPLACE(Mobile2, '-', ''), 8) = @UserTypeNumber "
                With .Parameters
                    .Clear()
                    .Add("@UserTypeNumber", SqlDbType.VarChar).Value = Me.UserTypeNumber
                End With
            End With

            dr = cmdSQL.ExecuteReader
            Dim ListCount As Integer = 1
            If dr.HasRows Then
                While dr.Read
                    Select Case ListCount
                        Case 1
                            Me.picMemberPhoto1.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName1.Tag = dr("Code")
                            Me.txtName1.Text = dr("Name")
                        Case 2
                            Me.picMemberPhoto2.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName2.Tag = dr("Code")
                            Me.txtName2.Text = dr("Name")
                        Case 3
                            Me.picMemberPhoto3.Image = COMMONFUNCTION.ReturnMemberPhoto(dr("Code"))
                            Me.txtName3.Tag = dr("Code")
                            Me.txtName3.Text = dr("Name")
                            Me.Num3Enabled = True
                    End Select
                    ListCount += 1
                End While
            End If

        Catch ex As Exception
            Me.txtMessage.Text = ex.Message
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' KeyData includes modifier keys, so Shift+NumPad1 falls through to the final Else. Setting
    ''' DialogResult closes the form when it is shown as a dialog.
    ''' </summary>
    Private Sub frmMemberSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyData = Keys.NumPad1 Then
            ' 1번 회원 코드
            If Me.txtName1.Tag IsNot Nothing Then
                Me.SelectedMemberCode = Me.txtName1.Tag.ToString()
                Me.DialogResult = DialogResult.OK
            End If

        ElseIf e.KeyData = Keys.NumPad2 Then
            ' 2번 회원 코드
            If Me.txtName2.Tag IsNot Nothing Then
                Me.SelectedMemberCode = Me.txtName2.Tag.ToString
                Me.DialogResult = DialogResult.OK
            End If

        ElseIf e.KeyData = Keys.NumPad3 Then        ' 3번 회원 코드
            If Num3Enabled Then
                Me.SelectedMemberCode = Me.txtName3.Tag.ToString
                Me.DialogResult = DialogResult.OK
            Else
                Me.txtMessage.Text = "1번 또는 2번을 입력하여 주세요."
            End If
        ElseIf e.KeyData = Keys.NumPad7 Then
            Me.DialogResult = DialogResult.Cancel
        Else
            Me.txtMessage.Text = "1번, 2번, 3번중 하나의 키만 입력하여 주세요."
        End If

    End Sub

    ''' <summary>
    ''' The count is decremented before it is displayed, so with LimitTime at 10 the first tick
    ''' shows 9. Because the test is for exactly 0, a starting value of 0 or less never triggers the
    ''' automatic cancel.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Me.LimitTime -= 1
        Me.lblMent.Text = "이 창은 " & Me.LimitTime.ToString & "초 후에 자동으로 닫힙니다."

        If Me.LimitTime = 0 Then Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

End Class
