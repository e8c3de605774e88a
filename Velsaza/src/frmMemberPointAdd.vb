' Records a point adjustment for one member. When PrivateInput is True, Load fills the code, name
' and Jumin from SP_GET_MEMBER_INFO. On OK the form checks the amount and reason, applies the sign
' chosen in cboPointDiv, then calls AddPoint, the optional point SMS and GeneratePoint. Callers
' must set MemberCode and PrivateInput before the form loads, because Load reads them.
Imports System.Data.SqlClient

Public Class frmMemberPointAdd
    ''' <summary>
    ''' The connection and command live as long as the form; Load opens the connection and closes it
    ''' in Finally.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    Public MemberCode As String = ""
    Public MemberJumin As String = ""

    ''' <summary>
    ''' When False, Load skips the member lookup and OK only validates before returning OK without
    ''' saving.
    ''' </summary>
    Public PrivateInput As Boolean = True

    Private Sub frmMemberPointAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fnAddWorking("[실행] " & Me.Text)

        If PrivateInput = True Then
            Try
                Me.Cursor = Cursors.WaitCursor

                strConn.Open()

                cmdSQL.CommandType = CommandType.StoredProcedure
                cmdSQL.CommandText = "SP_GET_MEMBER_INFO"

                With cmdSQL.Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With

                dr = cmdSQL.ExecuteReader()

                If dr.HasRows Then
                    ' If several rows come back, the last row's Name and Jumin are kept.
                    Do While dr.Read()
                        txtCode.Text = MemberCode
                        txtName.Text = dr.Item("Name")
                        MemberJumin = dr.Item("Jumin")
                    Loop
                End If

                dr.Close()
            Catch ex As Exception
                ErrorReports(Me.Text, ex.Message & "확인(07-11-20)" & MemberCode & "//" & PrivateInput, ex.StackTrace)
            Finally
                strConn.Close()
                Me.Cursor = Cursors.Default
            End Try
        End If
        ' When SMSUserOrNot is true for the point-add entry, the SMS checkbox is cleared and
        ' locked.
        If SMS(SMSINDEX_POINTADD).SMSUserOrNot Then
            chkSms.Checked = False
            chkSms.Enabled = False
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Val reads only the leading number, so "12a" gives 12 and empty text gives 0, which is
        ' rejected.
        txtPoint.Tag = Val(txtPoint.Text)
        If txtPoint.Tag = 0 Then
            MsgBox("포인트 입력을 확인하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf txtPoint.Tag < 0 Then
            MsgBox("포인트 입력은 0보다 작을 수 없습니다.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtReason.Text.Trim.Length = 0 Then
            MsgBox("포인트 적립 사유를 입력하세요.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Index 1 makes the positive amount negative (50 becomes -50) before it is saved, sent and
        ' passed on.
        If cboPointDiv.SelectedIndex = 1 Then
            txtPoint.Tag *= -1
        End If

        If PrivateInput = True Then
            If AddPoint(MemberCode, MemberJumin, txtPoint.Tag, txtReason.Text, dtpRegDate.Value) = True Then
                If chkSms.Checked = True Then
                    ' GenerateSMS(1) runs only when AutoSendSms_Point returns true.
                    If AutoSendSms_Point(MemberCode, txtPoint.Tag) Then
                        GenerateSMS(1)
                    End If
                End If

                GeneratePoint(txtPoint.Tag)
            End If

            fnAddWorking("포인트 입력(" & MemberCode & "/" & txtPoint.Tag & "점)")


        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPoint.KeyPress
        ' Backspace and Delete pass through and other non-digit keys are swallowed; pasted text
        ' does not go through this check.
        If e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ChrW(127) Then
        Else
            If Not Char.IsNumber(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
