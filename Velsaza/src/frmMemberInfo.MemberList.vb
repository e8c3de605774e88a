Imports System.Runtime.InteropServices
Imports Suprema
Imports NMiLib.NMiRecord
Imports NMiLib.NMiFingerType
Imports System.Drawing.Imaging

Imports VB = Microsoft.VisualBasic
Imports VARS = Velsaza.VARIABLES
Imports COMMONFUNCTION = Velsaza.FUNCTIONS

Imports NControlLibrary


Partial Public Class frmMemberInfo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds lvMember from VW_MEMBER_LIST_A using the status chosen in cboMemberDiv, the subject
    ''' filter and an optional name clause, then writes per-status totals to the status bar and
    ''' reselects the row for MemberCode. It does nothing until isLoaded is set.
    ''' </summary>
    Private Sub UpdateMemberList(ByVal IndexKeyword As String)
        If Not isLoaded Then
            Exit Sub
        End If

        Dim strSelect As String
        Dim me_Obj As SqlClient.SqlDataAdapter
        Dim dtMember As DataTable
        Dim target_Idx As Integer = (-1)
        dtMember = New DataTable
        strSelect = ""

        Try
            Me.Cursor = Cursors.WaitCursor
            ' An exact status match is shown; '정상' also pulls in '미납' rows; an empty status shows
            ' every row except '퇴교'.
            strSelect = "SELECT No, Code, Name, NickName, Level, Sex, Status, Tel, Mobile1, Mobile2, SchoolName, SchoolGrade, Subject, Teacher, Class, PayDate, RegDate, SubjectAddInfo, Etc1, Etc2, Etc3 " & _
                        "FROM VW_MEMBER_LIST_A " & _
                        "WHERE (Status=@Status OR (@Status='정상' AND Status='미납') OR (LEN(@Status) = 0 AND Status<>'퇴교')) "
            ' The subject filter is skipped for the all-subjects value and when combo index 4 is
            ' selected. SubjectString goes into the SQL as-is, so it must already be a quoted,
            ' comma-separated list.
            If SubjectString <> "'전체 수강 과목'" Then
                If cboMemberDiv.SelectedIndex <> 4 Then
                    strSelect &= "AND Subject IN (" & SubjectString & ") "

                End If

            End If
            If IndexKeyword.Length > 0 Then
                ' IndexKeyword must be the whole rest of a condition on Name and end with a space,
                ' because ORDER BY is appended right after it.
                strSelect &= "AND Name " & IndexKeyword
            End If
            ' Ordering by Code keeps all rows of one member adjacent, which the duplicate check in
            ' the loop depends on.
            strSelect &= "ORDER BY Code "

            me_Obj = New SqlClient.SqlDataAdapter(strSelect, strConn)

            With me_Obj.SelectCommand.Parameters
                .Clear()
                ' Only @Status is a parameter; its value is the CodeData of the selected clsMyList
                ' item.
                .Add("@Status", SqlDbType.VarChar).Value = DirectCast(cboMemberDiv.SelectedItem, VARS.clsMyList).CodeData
            End With

            dtMember.Clear()
            me_Obj.Fill(dtMember)

            Dim dr As DataRow
            Dim lstItem As ListViewItem
            With lvMember
                .BeginUpdate()
                .Items.Clear()

                Dim intStatus As Short = 0
                Dim CodeTemp As String = ""
                Dim WaitCnt As Integer = 0
                Dim MemberCnt As Integer = 0
                Dim StopCnt As Integer = 0
                Dim ExitCnt As Integer = 0
                Dim DeferCnt As Integer = 0
                If dtMember.Rows.Count > 0 Then
                    For Each dr In dtMember.Rows
                        ' Only the first row of each run of equal Code values becomes a list item.
                        ' Later rows with that code are skipped and are not counted in the status
                        ' totals.
                        If dr("Code") <> CodeTemp Then
                            lstItem = .Items.Add(dr("Code"), COMMONFUNCTION.fnMemberStatusIconIndex(dr("Sex"), dr("Status").ToString))
                            lstItem.SubItems.Add(dr("Name"))
                            lstItem.SubItems.Add(dr("NickName"))
                            lstItem.SubItems.Add(dr("Subject"))
                            lstItem.SubItems.Add(dr("Teacher"))
                            lstItem.SubItems.Add(dr("Class"))
                            lstItem.SubItems.Add(dr("SubjectAddInfo")) '추가정보

                            lstItem.SubItems.Add(dr("Sex"))
                            lstItem.SubItems.Add(dr("Tel"))
                            lstItem.SubItems.Add(dr("Mobile1"))
                            lstItem.SubItems.Add(dr("Mobile2"))
                            lstItem.SubItems.Add(dr("Level"))
                            lstItem.SubItems.Add(dr("SchoolName"))

                            ' SchoolGrade is zero-based: 0 shows "1학년" and 2 shows "3학년". Negative
                            ' values leave the column blank.
                            If dr("SchoolGrade") > (-1) Then
                                lstItem.SubItems.Add((dr("SchoolGrade") + 1).ToString() & "학년")
                            Else
                                lstItem.SubItems.Add("")
                            End If

                            ' PayDate may be NULL and then shows blank, while RegDate below is
                            ' converted with no NULL check.
                            If IsDBNull(dr("PayDate")) Then
                                lstItem.SubItems.Add("")
                            Else
                                lstItem.SubItems.Add(CDate(dr("PayDate")).ToString("yy-MM-dd"))
                            End If

                            lstItem.SubItems.Add(CDate(dr("RegDate")).ToString("yy-MM-dd"))
                            lstItem.SubItems.Add(dr("Etc1"))
                            lstItem.SubItems.Add(dr("Etc2"))
                            lstItem.SubItems.Add(dr("Etc3"))

                            ' Records where the previously selected member lands, so it can be
                            ' selected again once the list is rebuilt.
                            If MemberCode = dr("Code") Then target_Idx = lstItem.Index

                            ' Each listed member adds to at most one counter. A status outside
                            ' these five is counted only in the overall total.
                            MemberCnt += IIf(dr("Status") = "정상", 1, 0)
                            WaitCnt += IIf(dr("Status") = "미납", 1, 0)
                            StopCnt += IIf(dr("Status") = "미등록", 1, 0)
                            ExitCnt += IIf(dr("Status") = "퇴교", 1, 0)
                            DeferCnt += IIf(dr("Status") = "연기", 1, 0)
                        End If
                        CodeTemp = dr("Code")

                    Next dr
                End If

                ' Status Sum
                If VARS.IS_MEMBERSUM_HIDDEN = True Then
                    StatusBarPanel1.Text = ""
                Else
                    ' For example, 3 items with 2 '정상' and 1 '미납' give "총 3명(정상:2 미납:1)". With no
                    ' items the text is just "총 0명", with no parentheses.
                    StatusBarPanel1.Text = "총 " & lvMember.Items.Count & "명" & IIf(lvMember.Items.Count > 0, "(", "")
                    If MemberCnt > 0 Then StatusBarPanel1.Text &= "정상:" & NPASS.FormatComma(MemberCnt) & " "
                    If WaitCnt > 0 Then StatusBarPanel1.Text &= "미납:" & NPASS.FormatComma(WaitCnt) & " "
                    If StopCnt > 0 Then StatusBarPanel1.Text &= "미등록:" & NPASS.FormatComma(StopCnt) & " "
                    If ExitCnt > 0 Then StatusBarPanel1.Text &= "퇴원:" & NPASS.FormatComma(ExitCnt) & " "
                    If DeferCnt > 0 Then StatusBarPanel1.Text &= "연기:" & NPASS.FormatComma(DeferCnt) & " "
                    ' TrimEnd drops the space left after the last counter, so the closing
                    ' parenthesis follows it directly.
                    StatusBarPanel1.Text = StatusBarPanel1.Text.TrimEnd
                    StatusBarPanel1.Text &= IIf(lvMember.Items.Count > 0, ")", "")
                End If

            End With
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' The cursor and list painting are restored whether the load succeeds or fails.
            lvMember.EndUpdate()
            Me.Cursor = Cursors.Default
        End Try

        Try
            ' If the current member is no longer listed and a detail view is open, the detail view
            ' is switched off and both info panels are refreshed.
            If target_Idx >= 0 Then
                lvMember.Items(target_Idx).Selected = True
                lvMember.Items(target_Idx).EnsureVisible()
            Else
                If bDetailView = True Then
                    bDetailView = False
                    Me.UpdateMemberInfo()
                    Me.UpdateMemberDetail()
                End If
            End If
        Catch ex As Exception
            COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        End Try

    End Sub

End Class
