' Runs the member search stored procedure with filters read from the form's combo boxes, check
' boxes and date pickers. Each returned row is loaded into two list views side by side: lvMember
' gets a compact row with a rebuilt birth date and a joined address, and lvMemberExt gets the full
' detail columns. The form's shared connection, command and reader fields are used, and the
' connection is opened here and closed in Finally. The BeginUpdate field marks that both lists are
' frozen, so Finally can unfreeze them if reading fails partway.
Imports System.Data.SqlClient
Imports System.Web
Imports System.Security.Permissions
Partial Public Class frmMemberSearch
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' StartKey and EndKey are passed unchanged as the procedure's key-range parameters, and every
   ''' other filter comes from controls. The method returns without touching the database until
   ''' isLoaded is True.
   ''' </summary>
   Private Sub UpdateGrid2(ByVal StartKey As String, ByVal EndKey As String)
      If isLoaded = False Then Exit Sub
      Dim StartTime As DateTime = Now()
      Dim TDiff As String = ""

      Try
         Cursor = Cursors.WaitCursor

         strConn.Open()

         With cmdSQL
            .CommandType = CommandType.StoredProcedure
            .CommandText = "SP_SELECT_Member_SearchList"
            With .Parameters
               .Clear()

               ' Casting SelectedItem to VARS.clsMyList throws if the item is of another type, and
               ' the Catch below handles that exception.
               .Add("@Status", SqlDbType.VarChar).Value = CType(cboMemberDiv.SelectedItem, VARS.clsMyList).CodeData
               .Add("@s_Group", SqlDbType.VarChar).Value = cboSubjectGroup.Text
               .Add("@subject", SqlDbType.VarChar).Value = cboSubjectList.Text
               .Add("@IsAdminTF", SqlDbType.Bit).Value = VARS.IS_ADMIN_USER
               .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID

               ' Index 0 of each of these combos means "no filter", so an empty string is sent
               ' instead of its text.
               .Add("@teacher", SqlDbType.VarChar).Value = IIf(cboTeacher.SelectedIndex > 0, cboTeacher.Text, "")
               .Add("@class", SqlDbType.VarChar).Value = IIf(cboClass.SelectedIndex > 0, cboClass.Text, "")
               .Add("@level", SqlDbType.VarChar).Value = IIf(cboLevel.SelectedIndex > 0, cboLevel.Text, "")
               .Add("@student", SqlDbType.VarChar).Value = IIf(cboSimpleStudent.SelectedIndex > 0, cboSimpleStudent.Text, "")
               .Add("@SchoolName", SqlDbType.VarChar).Value = IIf(cboSchool.SelectedIndex > 0, cboSchool.Text, "")
               ' The grade is sent as the index minus one, so index 0 gives -1 and index 3 gives
               ' 2.
               .Add("@schoolgrade", SqlDbType.VarChar).Value = cboSimpleGrade.SelectedIndex - 1
               .Add("@sex", SqlDbType.VarChar).Value = IIf(cboSex.SelectedIndex > 0, cboSex.Text, "")
               .Add("@chkRunDate", SqlDbType.Bit).Value = chkRunDate.Checked
               ' Each range covers whole days: From gets 00:00 and To gets 23:59. The chk flags
               ' tell the procedure whether to apply each range.
               .Add("@RunDateFrom", SqlDbType.DateTime).Value = dtpRunDateFrom.Value.ToShortDateString + " 00:00"
               .Add("@RunDateTo", SqlDbType.DateTime).Value = dtpRunDateTo.Value.ToShortDateString + " 23:59"
               .Add("@chkRegDate", SqlDbType.Bit).Value = chkRegDate.Checked
               .Add("@RegdateFrom", SqlDbType.DateTime).Value = dtpRegdateFrom.Value.ToShortDateString + " 00:00"
               .Add("@regdateTo", SqlDbType.DateTime).Value = dtpRegdateTo.Value.ToShortDateString + " 23:59"
               .Add("@chkEndDate", SqlDbType.Bit).Value = chkEndDate.Checked
               .Add("@enddateFrom", SqlDbType.DateTime).Value = dtpEnddateFrom.Value.ToShortDateString + " 00:00"
               .Add("@enddateTo", SqlDbType.DateTime).Value = dtpEnddateTo.Value.ToShortDateString + " 23:59"

               .Add("@SatrtKey", SqlDbType.VarChar).Value = StartKey
               .Add("@EndKey", SqlDbType.VarChar).Value = EndKey
            End With

            TDiff = StartTime.Subtract(Now()).TotalMilliseconds.ToString + vbNewLine

            dr = .ExecuteReader()

            TDiff += StartTime.Subtract(Now()).TotalMilliseconds.ToString + vbNewLine

            ' This is set before the lists are frozen, so Finally can call EndUpdate if an
            ' exception is thrown while rows are added.
            BeginUpdate = True
            lvMember.BeginUpdate()
            lvMember.Items.Clear()
            lvMemberExt.BeginUpdate()
            lvMemberExt.Items.Clear()

            Dim sTemp02A As String = "", sTemp02B As String = "", sTemp02C As String = ""

            If dr.HasRows Then
               Do Until dr.Read = False
                  ' When PERMIT_OVERMEMBER is False, rows whose Status is "퇴교" are skipped and
                  ' appear in neither list.
                  If VARS.PERMIT_OVERMEMBER = True Or (VARS.PERMIT_OVERMEMBER = False And dr.Item("Status") <> "퇴교") Then
                     With lvMember.Items.Add(dr.Item("code"))
                        .SubItems.Add(dr.Item("name"))

                        sTemp02A = ""
                        sTemp02B = CStr(dr.Item("Birth"))
                        sTemp02C = CStr(dr.Item("BirthYear"))

                        ' With three parts, the first part is replaced by BirthYear or dropped:
                        ' "1999/05/12" with BirthYear 2001 gives "2001/05/12", and with 0 it gives
                        ' "05/12". With two parts, "05/12" becomes "2001/05/12". Other shapes show
                        ' nothing, and a non-numeric BirthYear makes CInt throw.
                        If sTemp02B.Replace("/", "").Length > 0 Then
                           If sTemp02B.Split("/").Length = 3 Then
                              If CInt(sTemp02C) > 0 Then
                                 sTemp02A = sTemp02C & "/" & sTemp02B.Split("/")(1) & "/" & sTemp02B.Split("/")(2)
                              Else
                                 sTemp02A = sTemp02B.Split("/")(1) & "/" & sTemp02B.Split("/")(2)
                              End If
                           ElseIf sTemp02B.Split("/").Length = 2 Then
                              If CInt(sTemp02C) > 0 Then
                                 sTemp02A = sTemp02C & "/" & sTemp02B.Split("/")(0) & "/" & sTemp02B.Split("/")(1)
                              Else
                                 sTemp02A = sTemp02B.Split("/")(0) & "/" & sTemp02B.Split("/")(1)
                              End If
                           Else
                              sTemp02A = ""
                           End If
                        Else
                           sTemp02A = ""
                        End If

                        .SubItems.Add(sTemp02A)

                        ' Numbers shorter than six characters, such as "010", are shown blank.
                        If dr.Item("mobile1").ToString.Length < 6 Then
                           .SubItems.Add("")
                        Else
                           .SubItems.Add(dr.Item("mobile1"))
                        End If

                        If dr.Item("mobile2").ToString.Length < 6 Then
                           .SubItems.Add("")
                        Else
                           .SubItems.Add(dr.Item("mobile2"))
                        End If

                        .SubItems.Add(dr.Item("zip") & " " & dr.Item("address1") & " " & dr.Item("address2"))
                        .SubItems.Add(CDate(dr.Item("regdate")).ToShortDateString)

                        ' The end date is shown only for "퇴교" rows whose enddate is not null.
                        If dr.Item("status") = "퇴교" Then
                           If IsDBNull(dr.Item("enddate")) Then
                              .SubItems.Add("")
                           Else
                              .SubItems.Add(CDate(dr.Item("enddate")).ToShortDateString)
                           End If
                        Else
                           .SubItems.Add("")
                        End If

                        .SubItems.Add(dr.Item("email"))
                        ' Five empty subitems pad the end of the row, and nothing here fills them.
                        .SubItems.Add("")
                        .SubItems.Add("")
                        .SubItems.Add("")

                        .SubItems.Add("")
                        .SubItems.Add("")

                     End With

                     ' The same row is added again in full detail, so both lists keep the same
                     ' item order and count.
                     With lvMemberExt.Items.Add(dr.Item("Code"))
                        .SubItems.Add(dr.Item("Name"))
                        .SubItems.Add(dr.Item("Status"))
                        .SubItems.Add(dr.Item("Nickname"))
                        .SubItems.Add(dr.Item("Level"))
                        .SubItems.Add(dr.Item("Jumin"))
                        .SubItems.Add(dr.Item("Sex"))

                        .SubItems.Add(dr.Item("SchoolName"))
                        ' This reverses the minus one applied to @schoolgrade: a stored 2 shows as
                        ' 3, and -1 shows blank.
                        If dr.Item("SchoolGrade") > -1 Then
                           .SubItems.Add(dr.Item("SchoolGrade") + 1)
                        Else
                           .SubItems.Add("")
                        End If
                        If dr.Item("Mobile1").ToString.Length < 6 Then
                           .SubItems.Add("")
                        Else
                           .SubItems.Add(dr.Item("Mobile1"))
                        End If

                        If dr.Item("Mobile2").ToString.Length < 6 Then
                           .SubItems.Add("")
                        Else
                           .SubItems.Add(dr.Item("Mobile2"))
                        End If

                        .SubItems.Add(dr.Item("Zip"))
                        .SubItems.Add(dr.Item("Address1"))
                        .SubItems.Add(dr.Item("Address2"))
                        .SubItems.Add(dr.Item("Email"))

                        ' Index 4 of cboMemberDiv switches the column from RegReason to EndReason,
                        ' based on the combo's item position, not its CodeData.
                        If cboMemberDiv.SelectedIndex = 4 Then
                           '퇴교자 정보
                           .SubItems.Add(dr.Item("EndReason").ToString)

                        Else
                           .SubItems.Add(dr.Item("RegReason").ToString)

                        End If

                        .SubItems.Add(dr.Item("Etc1"))
                        .SubItems.Add(dr.Item("Etc2"))
                        .SubItems.Add(dr.Item("Etc3"))
                     End With
                  End If
               Loop
            End If

            TDiff += StartTime.Subtract(Now()).TotalMilliseconds.ToString + vbNewLine

            ' This is cleared before EndUpdate, so Finally does not unfreeze the lists a second
            ' time.
            BeginUpdate = False
            lvMember.EndUpdate()
            lvMemberExt.EndUpdate()
            dr.Close()

            StatusBarPanel1.Text = "수강생 검색이 완료되었습니다."
            ' The count comes from lvMember after filtering, so it leaves out skipped rows. The
            ' selected count resets because the lists were just rebuilt.
            StatusBarPanel2.Text = "검색 인원 : " & lvMember.Items.Count & "명"
            StatusBarPanel3.Text = "선택 인원 : 0명"

         End With
      Catch ex As Exception
         ' The error is reported and swallowed, so callers get no exception and the lists may hold
         ' only the rows read before the failure.
         ErrorReports(Text, ex.Message, ex.StackTrace)
      Finally
         If BeginUpdate Then
            BeginUpdate = False
            lvMember.EndUpdate()
            lvMemberExt.EndUpdate()
         End If
         ' The shared connection is closed on both the success and the error path, so the next
         ' call can open it again.
         strConn.Close()
         Cursor = Cursors.Default
      End Try

   End Sub

End Class
