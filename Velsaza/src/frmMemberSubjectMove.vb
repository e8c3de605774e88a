' Moves one member's enrolment row to another active subject of the same billing kind. On load,
' UpdateCombo_Subject reads the row picked by SourceSubjectIdx, keeps its PriceDiv flag and fills
' the combo with other active subjects that share that flag. btnOK_Click then looks up the chosen
' subject's number and group, rewrites the row and recalculates the pay day for MemberCode. Both
' methods share one connection, command and reader held as fields. Callers set MemberCode and
' SourceSubjectIdx before the form loads.
Imports System.Data.SqlClient
'--------------------------------------------------------------------------------------------------
' 회원의 수업을 변경하는 경우 사용된다.
'--------------------------------------------------------------------------------------------------

Public Class frmMemberSubjectMove
    ''' <summary>
    ''' Created once per form and reused. Each method opens it inside Try and closes it in Finally,
    ''' so the two methods must not run at the same time.
    ''' </summary>
    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand()
    Dim dr As SqlClient.SqlDataReader
    Public MemberCode As String = ""
    Public SourceSubjectIdx As Integer = 0
    ''' <summary>
    ''' Bit flag read from the source row. Only subjects with the same flag are offered, which is
    ''' how the cross-kind restriction in the message below is enforced.
    ''' </summary>
    Private PriceDiv As Boolean = False

    Private Sub frmMemberSubjectMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
        Call UpdateCombo_Subject()
    End Sub

    Private Sub UpdateCombo_Subject()
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT Subject, PriceDiv, PayDate FROM Member_Subject WHERE NO=@Idx"
            With cmdSQL.Parameters
                .clear()
                .Add("@Idx", SqlDbtype.int).value = SourceSubjectIdx
            end with
            dr = cmdSQL.ExecuteReader
            if dr.HasRows then
                ' If several rows match, the last one read wins. If none match, the text boxes
                ' stay empty and PriceDiv stays False.
                Do While dr.Read
                    txtSubjectName.text = dr("Subject")
                    txtPayDate.text = cdate(dr("PayDate")).toShortDateString
                    PriceDiv = dr("PriceDiv")
                Loop
            End if
            dr.close

            cmdSQL.commandtext = "SELECT Subject FROM Subject WHERE PriceDiv = @PriceDiv AND Status = '진행' "
            with cmdSQL.Parameters
                .Clear
                .Add("@PriceDiv", SqlDbType.Bit).Value = PriceDiv
            End with
            dr = cmdSQL.ExecuteReader
            If dr.hasrows Then
                Do While dr.read
                    ' The current subject is excluded by comparing names, so every offered target
                    ' has a different name from the source.
                    If dr("Subject") <> txtSubjectName.Text Then
                        cboTargetSubject.items.add(dr("Subject"))
                    End If
                Loop
            End if
            dr.close

            ' Disabling the combo when it is empty is the signal btnOK_Click checks to refuse a
            ' save.
            If cboTargetSubject.items.count > 0 Then
                cboTargetSubject.selectedindex = 0
            Else
                cboTargetSubject.enabled = false
                msgbox("변경 가능한 수업이 없습니다." & vbcrlf & "(월별 납부 수업과 횟수제 수업의 교차 변경은 불가능합니다.)" ,vbexclamation)
            end if
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try 
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        if cboTargetSubject.enabled = false then 
            msgbox("변경할 수강 과목이 없습니다.", vbExclamation)
            exit sub
        End If
        If MsgBox("정말로 변경하시겠습니까?" & vbCrLf & "변경된 수강 정보는 바로 반영되니 주의하시기 바랍니다.",vbQuestion+vbYesNo) = vbNo then 
            exit sub
        End If
        
        Dim TargetSubjectIdx as integer = 0
        Dim TargetSubjectGrp as String = ""
    Try
            cursor = cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.commandText = "SELECT no AS SubjectIdx, s_group FROM Subject WHERE Subject = @Subject "
            with cmdSQL.Parameters
                .Clear
                .Add("@Subject", SqlDbType.VarChar).value = cboTargetSubject.text 
            End with
            dr = cmdSQL.ExecuteReader
            Dim TargetFound As Boolean = dr.HasRows
            if dr.hasrows Then
                Do While dr.Read
                ' If several subjects share the chosen name, the number and group of the last row
                ' read are used.
                TargetSubjectIdx = dr("SubjectIdx")
                TargetSubjectGrp = dr("s_group")
                Loop
            End If
            dr.close
            ' Exit Sub here still runs Finally, so the connection is closed even when no target is
            ' found.
            If Not TargetFound Then
                msgbox("변경할 수강 과목이 없습니다.", vbExclamation)
                Exit Sub
            End If

            
            cmdSQL.CommandType = CommandType.Text
            ' Only the subject number, name and group change; the row is found by its own No, and
            ' PriceDiv and PayDate are left as they are.
            cmdSQL.commandText = "UPDATE Member_Subject SET SubjectIdx=@SubjectIdx, Subject=@Subject, s_group=@SubjectGroup WHERE No=@SourceSubjectIdx "
            with cmdSQL.Parameters
                .Clear
                .Add("@SourceSubjectIdx", SqlDbType.Int).Value = SourceSubjectIdx
                .Add("@SubjectIdx", SqlDbType.Int).Value = TargetSubjectIdx
                .Add("@Subject", SqlDbType.VarChar).Value = cboTargetSubject.Text
                .Add("@SubjectGroup", SqlDbType.VarChar).Value = TargetSubjectGrp
            End With
            cmdSQL.ExecuteNonQuery

            ' Runs only after the update succeeds, so the pay day is recalculated against the new
            ' subject. If any step throws, this is skipped and DialogResult is not set to OK.
            Call COMMONFUNCTION.UpdatePayDay(Membercode)
            COMMONFUNCTION.fnAddWorking("수강 변경(" & Membercode & "/" & txtSubjectName.Text & "->" & cboTargetSubject.Text & ")" )
            COMMONFUNCTION.showmsg("수강과목 변경이 완료되었습니다.", 2)
            dialogResult = dialogResult.OK
        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
        
    End Sub

End Class
