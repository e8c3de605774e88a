' Builds the member list from one query over Member, left-joined to Member_Subject and
' Member_EtcInfo, and fills both lvMember and lvMemberExt from a single pass of the reader. The
' query is filtered by the status combo, optional registration and end date ranges, and a subject
' choice. It runs on the form's shared strConn, cmdSQL and dr, which the search method opens and
' closes itself. The remaining handlers pass consonant bound pairs to UpdateList_Academy, or an
' empty pair for the search button and Escape.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class frmMemberSearch
    Inherits System.Windows.Forms.Form

#Region "종료자별 수강생 검색"

    ''' <summary>
    ''' Rebuilds both member lists from scratch, doing nothing until isLoaded is True; any exception
    ''' is routed to ErrorReports while the connection and cursor are still restored.
    ''' </summary>
    Private Sub UpdateGridEndSubject()
        If isLoaded = False Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor

            strConn.Open()
            cmdSQL.CommandType = CommandType.Text

            ' A member with several subjects gets one joined row per subject, and DISTINCT folds
            ' these back to one row since only Member and Member_EtcInfo columns are selected.
            ' ISNULL turns missing Etc values into empty strings so they can be added as text.
            cmdSQL.CommandText = "SELECT DISTINCT A.no, A.code, A.name, A.EduCard, A.NickName, A.Level, A.status, A.jumin, A.Sex, A.birth,A.RegReason, A.Lunar, A.tel, A.mobile1, A.mobile2, A.email, A.SchoolName, A.SchoolGrade, A.zip, A.address1, A.address2, A.regdate, A.enddate, ISNULL(C.Etc1, '') Etc1, ISNULL(C.Etc2, '') Etc2, ISNULL(C.Etc3, '') Etc3 FROM Member A LEFT OUTER JOIN Member_Subject B ON A.code=B.code LEFT OUTER JOIN Member_EtcInfo C ON A.Code=C.Code "
            ' Indexes 0, 2 and 3 also require the joined subject row to be '정상', while 1, 4 and 5
            ' filter only on the member's own status. Every later clause starts with AND and
            ' relies on the WHERE added here.
            Select Case cboEndMemberDiv.SelectedIndex
                Case 0
                    cmdSQL.CommandText &= "WHERE (A.status='정상' OR A.status='미납') AND B.Status='정상' "
                Case 1
                    cmdSQL.CommandText &= "WHERE A.status<>'' "
                Case 2
                    cmdSQL.CommandText &= "WHERE A.status='미납' AND B.Status='정상' "
                Case 3
                    cmdSQL.CommandText &= "WHERE A.status='연기' AND B.Status='정상' "
                Case 4
                    cmdSQL.CommandText &= "WHERE A.status='퇴교' "
                Case 5
                    cmdSQL.CommandText &= "WHERE A.status='미등록' "
            End Select
            ' The date ranges test the subject rows in Member_Subject, not the regdate and enddate
            ' columns of Member shown in the list.
            If chkEndRegDate.Checked = True Then cmdSQL.CommandText &= "AND B.regdate>=@regdateFrom AND B.regdate<=@regdateTo "
            If chkEndEndDate.Checked = True Then cmdSQL.CommandText &= "AND B.enddate>=@enddateFrom AND B.enddate<=@enddateTo "

            ' For the "전체 수강 과목" entry, subjects are limited to the SubjectAllList(cboSubjectList)
            ' list unless VARS.VAR_IS_ALLSUBJECT is set, in which case no subject clause is added.
            Select Case cboEndSubject.Text
                Case "전체 수강 과목"
                    If Not VARS.VAR_IS_ALLSUBJECT Then : cmdSQL.CommandText &= "AND B.Subject IN (" & SubjectAllList(cboSubjectList) & ") "
                    End If
                Case Else : cmdSQL.CommandText &= "AND B.subject=@subject "
            End Select

            cmdSQL.CommandText &= "ORDER BY A.no "

            ' All five parameters are added on every run, and those not referenced by the built
            ' text simply go unused. Each range spans 00:00 to 23:59 of the chosen days, so a row
            ' stamped 23:59:30 on the last day falls outside.
            With cmdSQL.Parameters
                .Clear()

                .Add("@subject", SqlDbType.VarChar).Value = cboEndSubject.Text
                .Add("@regdateFrom", SqlDbType.DateTime).Value = dtpEndRegDateFrom.Value.ToShortDateString & " 00:00"
                .Add("@regdateTo", SqlDbType.DateTime).Value = dtpEndRegDateTo.Value.ToShortDateString & " 23:59"
                .Add("@enddateFrom", SqlDbType.DateTime).Value = dtpEndEndDateFrom.Value.ToShortDateString & " 00:00"
                .Add("@enddateTo", SqlDbType.DateTime).Value = dtpEndEndDateTo.Value.ToShortDateString & " 23:59"
            End With

            dr = cmdSQL.ExecuteReader

            lvMember.BeginUpdate()

            lvMember.Items.Clear()

            lvMemberExt.BeginUpdate()
            lvMemberExt.Items.Clear()

            ' BeginUpdate records that both lists are in update mode, so Finally can end it if the
            ' loop throws; it is cleared before the normal EndUpdate calls so they do not run
            ' twice.
            BeginUpdate = True
            If dr.HasRows Then
                While dr.Read
                    ' The order of SubItems.Add calls fixes which column each value lands in, so
                    ' keep it in step with the list view's columns.
                    With lvMember.Items.Add(dr("code"))
                        .SubItems.Add(dr("name"))

                        .SubItems.Add(dr("birth"))

                        ' Phone values shorter than six characters, for example "010-", are shown
                        ' blank.
                        If dr("mobile1").ToString.Length < 6 Then : .SubItems.Add("")
                        Else : .SubItems.Add(dr("mobile1"))
                        End If
                        If dr("mobile2").ToString.Length < 6 Then : .SubItems.Add("")
                        Else : .SubItems.Add(dr("mobile2"))
                        End If
                        .SubItems.Add(dr("zip") & " " & dr("address1") & " " & dr("address2"))
                        .SubItems.Add(CType(dr("regdate"), Date).ToShortDateString)

                        ' An end date is shown only for members whose status is '퇴교' and whose
                        ' enddate is not null; every other status gets a blank cell.
                        If dr("status") = "퇴교" Then
                            If IsDBNull(dr("enddate")) Then : .SubItems.Add("")
                            Else : .SubItems.Add(CType(dr("enddate"), Date).ToShortDateString)
                            End If
                        Else : .SubItems.Add("")
                        End If


                        ' ToString turns a null email into an empty string.
                        .SubItems.Add(dr("email").ToString)
                        .SubItems.Add(dr("jumin"))
                        .SubItems.Add(dr("address1"))
                        .SubItems.Add(dr("address2"))
                        .SubItems.Add(dr("zip"))
                    End With


                    'lvMemberExt
                    With lvMemberExt.Items.Add(dr("Code"))
                        .SubItems.Add(dr("Name"))

                        .SubItems.Add(dr("Status"))
                        .SubItems.Add(dr("Nickname"))
                        .SubItems.Add(dr("Level"))
                        .SubItems.Add(dr("Jumin"))
                        .SubItems.Add(dr("Sex"))
                        .SubItems.Add(dr("SchoolName"))

                        ' SchoolGrade is shown one higher than stored, so 0 displays as 1 and 2 as
                        ' 3; values of -1 or below show blank.
                        If dr("SchoolGrade") > -1 Then : .SubItems.Add(dr("SchoolGrade") + 1)
                        Else : .SubItems.Add("")
                        End If

                        If dr("Mobile1").ToString.Length < 6 Then : .SubItems.Add("")
                        Else : .SubItems.Add(dr("Mobile1"))
                        End If
                        If dr("Mobile2").ToString.Length < 6 Then : .SubItems.Add("")
                        Else : .SubItems.Add(dr("Mobile2"))
                        End If

                        .SubItems.Add(dr("Zip"))
                        .SubItems.Add(dr("Address1"))
                        .SubItems.Add(dr("Address2"))
                        .SubItems.Add(dr("Email").ToString)
                        .SubItems.Add(dr("RegReason"))
                        .SubItems.Add(dr("Etc1"))
                        .SubItems.Add(dr("Etc2"))
                        .SubItems.Add(dr("Etc3"))
                    End With
                End While
            End If

            BeginUpdate = False
            lvMember.EndUpdate()
            lvMemberExt.EndUpdate()

            dr.Close()

            ' The selected count is reset to zero because the lists were just cleared and
            ' refilled.
            StatusBarPanel1.Text = "수강생 검색이 완료되었습니다."
            StatusBarPanel2.Text = "검색 인원 : " & lvMember.Items.Count & "명"
            StatusBarPanel3.Text = "선택 인원 : 0명"
        Catch exp As Exception
            ErrorReports(Text, exp.Message, exp.StackTrace)
        Finally
            If BeginUpdate Then
                BeginUpdate = False
                lvMember.EndUpdate()
                lvMemberExt.EndUpdate()
            End If
            ' Runs on success and on failure, so the shared connection is never left open by this
            ' method.
            strConn.Close()
            Cursor = Cursors.Default
        End Try

    End Sub
#End Region

    '== Event Procedure ==

#Region "일반 버튼 클릭시(한글순)"
    ''' <summary>
    ''' Each initial button passes its own consonant and the next one in order; btnHa ends at "a"
    ''' and btnEng spans "a" to "Z".
    ''' </summary>
    Private Sub btnGa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGa.Click
        UpdateList_Academy("ㄱ", "ㄴ")
    End Sub

    Private Sub btnNa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNa.Click
        UpdateList_Academy("ㄴ", "ㄷ")
    End Sub

    Private Sub btnDa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDa.Click
        UpdateList_Academy("ㄷ", "ㄹ")
    End Sub

    Private Sub btnLa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLa.Click
        UpdateList_Academy("ㄹ", "ㅁ")
    End Sub

    Private Sub btnMa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMa.Click
        UpdateList_Academy("ㅁ", "ㅂ")
    End Sub

    Private Sub btnBa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBa.Click
        UpdateList_Academy("ㅂ", "ㅅ")
    End Sub

    Private Sub btnSa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSa.Click
        UpdateList_Academy("ㅅ", "ㅇ")
    End Sub

    Private Sub btnAa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAa.Click
        UpdateList_Academy("ㅇ", "ㅈ")
    End Sub

    Private Sub btnJa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnJa.Click
        UpdateList_Academy("ㅈ", "ㅊ")
    End Sub

    Private Sub btnCha_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCha.Click
        UpdateList_Academy("ㅊ", "ㅋ")
    End Sub

    Private Sub btnKa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKa.Click
        UpdateList_Academy("ㅋ", "ㅌ")
    End Sub

    Private Sub btnTa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTa.Click
        UpdateList_Academy("ㅌ", "ㅍ")
    End Sub

    Private Sub btnPa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPa.Click
        UpdateList_Academy("ㅍ", "ㅎ")
    End Sub

    Private Sub btnHa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHa.Click
        UpdateList_Academy("ㅎ", "a")
    End Sub

    Private Sub btnEng_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEng.Click
        UpdateList_Academy("a", "Z")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        ' The plain search passes an empty pair, as the parameterless overload below and the
        ' Escape key do.
        UpdateList_Academy("", "")
    End Sub

    Private Sub UpdateList_Academy()
        UpdateList_Academy("", "")
    End Sub
#End Region

    Private Sub frmMemberSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifier flags, so only the bare key matches; for example, Shift+R does
        ' not.
        Select Case e.KeyData
            Case Keys.R : UpdateList_Academy("ㄱ", "ㄴ")
            Case Keys.S : UpdateList_Academy("ㄴ", "ㄷ ")
            Case Keys.E : UpdateList_Academy("ㄷ", "ㄹ")
            Case Keys.F : UpdateList_Academy("ㄹ", "ㅁ")
            Case Keys.A : UpdateList_Academy("ㅁ", "ㅂ")
            Case Keys.Q : UpdateList_Academy("ㅂ", "ㅅ")
            Case Keys.T : UpdateList_Academy("ㅅ", "ㅇ")
            Case Keys.D : UpdateList_Academy("ㅇ", "ㅈ")
            Case Keys.W : UpdateList_Academy("ㅈ", "ㅊ")
            Case Keys.C : UpdateList_Academy("ㅊ", "ㅋ")
            Case Keys.Z : UpdateList_Academy("ㅋ", "ㅌ")
            Case Keys.X : UpdateList_Academy("ㅌ", "ㅍ")
            Case Keys.Y : UpdateList_Academy("ㅍ", "ㅎ")
            Case Keys.G : UpdateList_Academy("ㅎ", "a")
            Case Keys.Escape : UpdateList_Academy("", "")
        End Select
    End Sub
End Class
