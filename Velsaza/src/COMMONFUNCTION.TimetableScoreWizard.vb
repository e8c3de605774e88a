' Rebuilds members' weekly timetable summaries from their subjects, and runs the chain of dialogs
' for score entry. FNUpdaetMemberTimetable reads one grouped row per member holding the earliest
' start and latest end time for each weekday. It then writes each row into Member_TimeTable with
' one UPDATE per member, using the same open connection and command. CallScoreWizard shows a first
' dialog whose choice selects one of two paths through the later dialogs, copies their selections
' into the data-input form and shows that form without blocking. Both routines hand exceptions to
' ErrorReports instead of letting them propagate.
Imports System.Data.SqlClient

Partial Module COMMONFUNCTION

    ''' <summary>
    '''     Run when start timetable as a day and each time period
    ''' </summary>
    ''' <param name="SubjectName"></param>
    ''' <param name="MemberCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function FNUpdaetMemberTimetable(ByVal SubjectName As String, ByVal MemberCode As String) As Boolean
        ' The connection and command are reused for both the SELECT and every UPDATE below, and
        ' the connection is closed only in Finally.
        Dim DBConn As SqlClient.SqlConnection = New SqlConnection(ConnectionString())
        Dim DBComm As SqlClient.SqlCommand = DBConn.CreateCommand
        Dim dt As DataTable = New DataTable
        Dim da As SqlClient.SqlDataAdapter = New SqlDataAdapter
        Try
            DBConn.Open()
            DBComm.CommandType = CommandType.Text
            ' Each weekday literal feeds the pair of columns named in its alias. MIN picks the
            ' earliest start and MAX the latest end across all of a member's periods that day. A
            ' day with no period stays NULL. CONVERT style 108 yields hh:mm:ss and VARCHAR(5)
            ' keeps only hh:mm, so 14:30:00 becomes "14:30". Subject_Timetable.d_timetable is
            ' matched to TimeTable.timeorder plus one. Only Member_Subject rows with the given
            ' status literal count.
            DBComm.CommandText = "" + _
                "SELECT " & _
                " 	A.Code, " & _
                " 	MIN(CASE C.d_weekday WHEN '월요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS MonStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '월요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL  END) AS MonEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '화요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS TueStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '화요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS TueEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '수요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS WedStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '수요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS WedEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '목요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS ThuStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '목요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS ThuEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '금요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS FriStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '금요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS FriEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '토요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS SatStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '토요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS SatEnd, " & _
                " 	MIN(CASE C.d_weekday WHEN '일요일'	THEN CONVERT(VARCHAR(5), timestart, 108) ELSE NULL END) AS SunStart, " & _
                " 	MAX(CASE C.d_weekday WHEN '일요일'	THEN CONVERT(VARCHAR(5), timeend, 108) ELSE NULL END) AS SunEnd " & _
                "FROM " & _
                " 	Member_Subject A " & _
                "		INNER JOIN Subject 	B ON A.Subject = B.Subject " & _
                "		INNER JOIN Subject_Timetable	C ON B.Subject = C.Subject " & _
                "		INNER JOIN TimeTable		D ON B.SubjectTime = D.TimeDiv AND C.d_timetable = D.timeorder+1 " & _
                "WHERE " & _
                " 	A.Status='정상' "
            ' SubjectName wins when both arguments are given. With a subject, every member
            ' enrolled in it is selected, and the IN subquery still lets all of that member's
            ' subjects feed the weekday times, not only this one.
            If SubjectName.Length > 0 Then
                DBComm.CommandText += "AND A.Code IN (SELECT Code FROM Member_Subject WHERE Subject=@Subject) "
                With DBComm.Parameters
                    .Clear()
                    .Add("@Subject", SqlDbType.VarChar).Value = SubjectName
                End With
            ElseIf MemberCode.Length > 0 Then
                DBComm.CommandText += "AND A.Code = @Code "
                With DBComm.Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = MemberCode
                End With
            Else
                ' The Finally block still closes the connection on this early return, and no query
                ' is run when both arguments are empty.
                Return False
            End If
            ' Grouping by member code gives exactly one result row per member, which the UPDATE
            ' loop relies on.
            DBComm.CommandText += "GROUP BY " & _
                "	A.Code "
            da.SelectCommand = DBComm
            ' An empty result is not an error: the loop below then does nothing and the function
            ' still returns True.
            da.Fill(dt)
            DBComm.CommandText = "" + _
                "UPDATE A SET " & _
                "   WeekSun=@WeekSun, StartSun=@StartSun, EndSun=@EndSun, " & _
                "   WeekMon=@WeekMon, StartMon=@StartMon, EndMon=@EndMon, " & _
                "   WeekTue=@WeekTue, StartTue=@StartTue, EndTue=@EndTue, " & _
                "   WeekWed=@WeekWed, StartWed=@StartWed, EndWed=@EndWed, " & _
                "   WeekThu=@WeekThu, StartThu=@StartThu, EndThu=@EndThu, " & _
                "   WeekFri=@WeekFri, StartFri=@StartFri, EndFri=@EndFri, " & _
                "   WeekSat=@WeekSat, StartSat=@StartSat, EndSat=@EndSat " & _
                "FROM Member_TimeTable A WHERE A.Code=@Code "
            ' All 22 parameters are created once here with no values, and each loop pass only
            ' overwrites their values before executing.
            With DBComm.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar)
                .Add("@WeekSun", SqlDbType.Bit)
                .Add("@WeekMon", SqlDbType.Bit)
                .Add("@WeekTue", SqlDbType.Bit)
                .Add("@WeekWed", SqlDbType.Bit)
                .Add("@WeekThu", SqlDbType.Bit)
                .Add("@WeekFri", SqlDbType.Bit)
                .Add("@WeekSat", SqlDbType.Bit)

                .Add("@StartSun", SqlDbType.DateTime)
                .Add("@StartMon", SqlDbType.DateTime)
                .Add("@StartTue", SqlDbType.DateTime)
                .Add("@StartWed", SqlDbType.DateTime)
                .Add("@StartThu", SqlDbType.DateTime)
                .Add("@StartFri", SqlDbType.DateTime)
                .Add("@StartSat", SqlDbType.DateTime)

                .Add("@EndSun", SqlDbType.DateTime)
                .Add("@EndMon", SqlDbType.DateTime)
                .Add("@EndTue", SqlDbType.DateTime)
                .Add("@EndWed", SqlDbType.DateTime)
                .Add("@EndThu", SqlDbType.DateTime)
                .Add("@EndFri", SqlDbType.DateTime)
                .Add("@EndSat", SqlDbType.DateTime)
            End With
            ' UPDATE only changes rows already in Member_TimeTable, so a member without a row
            ' there is silently skipped.
            For Each rw As DataRow In dt.Rows
                With DBComm
                    .Parameters("@Code").Value = rw("Code")
                    ' A weekday is flagged as scheduled exactly when its start column came back
                    ' non-NULL.
                    .Parameters("@WeekSun").Value = IIf(rw("SunStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekMon").Value = IIf(rw("MonStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekTue").Value = IIf(rw("TueStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekWed").Value = IIf(rw("WedStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekThu").Value = IIf(rw("ThuStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekFri").Value = IIf(rw("FriStart") Is DBNull.Value, False, True)
                    .Parameters("@WeekSat").Value = IIf(rw("SatStart") Is DBNull.Value, False, True)

                    ' For a scheduled day the value is a string of today's short date plus the
                    ' hh:mm time, such as today's date followed by " 14:30". It is converted to
                    ' DateTime when sent. Only the time part carries meaning. An unscheduled day
                    ' stores the current moment. IIf evaluates both branches, but ToString on
                    ' DBNull gives an empty string, so this does not throw.
                    .Parameters("@StartSun").Value = IIf(rw("SunStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("SunStart").ToString)
                    .Parameters("@StartMon").Value = IIf(rw("MonStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("MonStart").ToString)
                    .Parameters("@StartTue").Value = IIf(rw("TueStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("TueStart").ToString)
                    .Parameters("@StartWed").Value = IIf(rw("WedStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("WedStart").ToString)
                    .Parameters("@StartThu").Value = IIf(rw("ThuStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("ThuStart").ToString)
                    .Parameters("@StartFri").Value = IIf(rw("FriStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("FriStart").ToString)
                    .Parameters("@StartSat").Value = IIf(rw("SatStart") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("SatStart").ToString)

                    ' End times follow the same rule as the start times, taken from the MAX column
                    ' for each day.
                    .Parameters("@EndSun").Value = IIf(rw("SunEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("SunEnd").ToString)
                    .Parameters("@EndMon").Value = IIf(rw("MonEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("MonEnd").ToString)
                    .Parameters("@EndTue").Value = IIf(rw("TueEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("TueEnd").ToString)
                    .Parameters("@EndWed").Value = IIf(rw("WedEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("WedEnd").ToString)
                    .Parameters("@EndThu").Value = IIf(rw("ThuEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("ThuEnd").ToString)
                    .Parameters("@EndFri").Value = IIf(rw("FriEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("FriEnd").ToString)
                    .Parameters("@EndSat").Value = IIf(rw("SatEnd") Is DBNull.Value, Now, Now.ToShortDateString + " " & rw("SatEnd").ToString)

                    ' Each member is written separately, outside any transaction. A failure part
                    ' way leaves the earlier members already updated.
                    .ExecuteNonQuery()
                End With
            Next
            ' True means the query and all updates ran, including the case where no member
            ' matched.
            Return True
        Catch ex As Exception
            ' Any SQL or conversion error is reported, and the caller just sees False.
            ErrorReports("FNUpdaetMemberTimetable", ex.Message, ex.StackTrace)
            Return False
        Finally
            DBConn.Close()
        End Try
    End Function

    ''' <summary>
    '''  Wizard
    ''' </summary>
    ''' <remarks></remarks>
    Sub CallScoreWizard()
        Try
            ' All five forms are created before the first choice, so the cleanup below can dispose
            ' each of them whichever path runs.
            Dim frmW1 As New frmScoreInputWizard
            Dim frmW2 As New frmScoreWizardSelectExample
            Dim frmW3 As New frmScoreWizardSelectMember
            Dim frmW4 As New frmScoreWizardDataInput
            Dim frmW5 As New frmScoreWizardSelectTest
            If frmW1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' ScoreInputType 2 is accepted but does nothing. Only 0 and 1 lead to further
                ' dialogs.
                Select Case frmW1.ScoreInputType
                    Case 2
                    Case 0 '예시파일선택
                        ' This path needs two confirmations: the example file dialog, then member
                        ' selection. Cancelling either ends the wizard.
                        If frmW2.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If frmW3.ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' The member filter keywords chosen in frmW3 are copied to the
                                ' input form so it can work from the same selection.
                                frmW4.KeywordMemberDiv = frmW3.KeywordMemberDiv
                                frmW4.KeywordSubjectGroup = frmW3.KeywordSubjectGroup
                                frmW4.KeywordSubject = frmW3.KeywordSubject
                                frmW4.KeywordTeacher = frmW3.KeywordTeacher
                                frmW4.KeywordClass = frmW3.KeywordClass
                                frmW4.KeywordLevel = frmW3.KeywordLevel
                                frmW4.KeywordStudentDiv = frmW3.KeywordStudentDiv
                                frmW4.KeywordSchoolName = frmW3.KeywordSchoolName
                                frmW4.KeywordSchoolGrade = frmW3.KeywordSchoolGrade

                                ' The frmW2 properties spelled "Exmaple" are read into frmW4
                                ' properties under their own names, and this mapping must be kept
                                ' when either form changes.
                                frmW4.ExampleDiv = frmW2.ExampleDiv
                                frmW4.ExampleFullName = frmW2.ExmapleFullName
                                frmW4.ExampleDifficulty = frmW2.ExmapleDifficulty
                                frmW4.ExampleDate = frmW2.ExampleDate
                                frmW4.ExmapleMemberPublicTF = frmW2.ExmapleMemberPublicTF
                                frmW4.ExmapleAcademyPublicTF = frmW2.ExmapleAcademyPublicTF
                                frmW4.ExampleMemo = frmW2.ExampleMemo
                                frmW4.MemberList = frmW3.MemberList
                                ' Show is non-modal, so execution continues straight to the
                                ' cleanup while frmW4 stays open.
                                frmW4.Show()
                            End If
                        End If
                    Case 1 '테스트선택
                        ' On the test path only the selected ExampleIdx is passed on, and none of
                        ' the keyword or member settings are set.
                        If frmW5.ShowDialog = Windows.Forms.DialogResult.OK Then
                            frmW4.ExampleIdx = frmW5.ExampleIdx
                            frmW4.Show()
                        End If
                End Select
            End If
            ' The dialogs used with ShowDialog are not disposed when they close, so they are
            ' released here explicitly.
            frmW1.Dispose()
            frmW2.Dispose()
            frmW3.Dispose()
            frmW5.Dispose()
            ' frmW4 is disposed only when it was never shown. A visible frmW4 is still in use
            ' after this routine returns.
            If Not frmW4.Visible Then frmW4.Dispose()
        Catch ex As Exception
            ' An exception raised before this point skips the Dispose calls above, and it is only
            ' reported.
            ErrorReports("CallScoreWizard", ex.Message, ex.StackTrace)
        End Try
    End Sub
End Module
