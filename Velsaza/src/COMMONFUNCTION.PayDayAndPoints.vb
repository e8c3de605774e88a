' Formats phone numbers and holds database helpers used across the program: recomputing a member's
' next payment date per subject, changing or resetting points, and reading the academy's remaining
' SMS count and FTP usage. The UpdatePayDay overloads chain from all members, to one member, to
' one member and subject. The two-argument overload is where the date is actually computed, from
' the largest PriceNum and the member's weekly class days. Every database method opens its own
' SqlConnection from DBCONN, closes it in Finally, and on an exception logs through ErrorReports
' instead of rethrowing; the point, SMS and FTP helpers first check IS_GUEST_USER and skip the
' database for guests.
Imports NControlLibrary

Partial Module COMMONFUNCTION

    ''' <summary>
    ''' 전화번호 형식에 '-'를 자동으로 삽입해줍니다.
    ''' </summary>
    Public Function ConvertPhoneNumber(ByVal number As String) As String
        Try
            ' The number is split purely by position with 1-based Mid, so separators are not
            ' stripped. A null number throws here, is caught below, and the function then returns
            ' Nothing.
            If number.Length = 0 Then Return ""

            Dim headNum As String
            Dim middleNum As String
            Dim tailNum As String

            '서울지역번호 
            Select Case number.Length
                ' Nine digits: "021234567" becomes "02-123-4567", while any other prefix takes a
                ' three-digit head and two-digit middle, so "031234567" becomes "031-23-4567".
                Case 9
                    If Mid(number, 1, 2) = "02" Then
                        headNum = "02"
                        middleNum = Mid(number, 3, 3)
                        tailNum = Mid(number, 6, 4)
                    Else
                        headNum = Mid(number, 1, 3)
                        middleNum = Mid(number, 4, 2)
                        tailNum = Mid(number, 6, 4)
                    End If
                ' Ten digits: "0212345678" gives "02-1234-5678" and "0311234567" gives
                ' "031-123-4567".
                Case 10
                    If Mid(number, 1, 2) = "02" Then
                        headNum = "02"
                        middleNum = Mid(number, 3, 4)
                        tailNum = Mid(number, 7, 4)
                    Else
                        headNum = Mid(number, 1, 3)
                        middleNum = Mid(number, 4, 3)
                        tailNum = Mid(number, 7, 4)
                    End If

                ' Eleven digits: the prefixes 0505 and 0502 keep all four digits as the head, so
                ' "05051234567" gives "0505-123-4567"; any other prefix gets a 3-4-4 split such as
                ' "010-1234-5678".
                Case 11
                    If Mid(number, 1, 4) = "0505" Or Mid(number, 1, 4) = "0502" Then
                        headNum = Mid(number, 1, 4)
                        middleNum = Mid(number, 5, 3)
                        tailNum = Mid(number, 8, 4)
                    Else
                        headNum = Mid(number, 1, 3)
                        middleNum = Mid(number, 4, 4)
                        tailNum = Mid(number, 8, 4)
                    End If

                ' Twelve digits are split only for the 0505 and 0502 prefixes, as 4-4-4; every
                ' other twelve-digit number is returned unchanged.
                Case 12
                    If Mid(number, 1, 4) = "0505" Or Mid(number, 1, 4) = "0502" Then
                        headNum = Mid(number, 1, 4)
                        middleNum = Mid(number, 5, 4)
                        tailNum = Mid(number, 9, 4)
                    Else
                        headNum = number
                        middleNum = ""
                        tailNum = ""
                    End If

                Case Else
                    headNum = number
                    middleNum = ""
                    tailNum = ""
            End Select

            ' An empty middle part marks a number that was not split, so it is returned without
            ' dashes.
            If middleNum.Length = 0 Then
                Return headNum
            Else
                Return headNum & "-" & middleNum & "-" & tailNum
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' 결제일을 갱신합니다.
    ''' </summary>
    Public Sub UpdatePayDay()
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT " & _
            "	Code, Subject " & _
            "FROM " & _
            "	Member_Subject " & _
            "WHERE " & _
            "	Status='정상' AND Pricediv=1 "
            Dim reader As SqlClient.SqlDataReader
            reader = cmd.ExecuteReader()
            If reader.HasRows = True Then
                While reader.Read = True
                    ' Each nested UpdatePayDay call opens its own connection, which lets this
                    ' reader stay open on this connection while the updates run.
                    UpdatePayDay(reader.Item("Code"), reader.Item("Subject"))
                End While
            End If
            reader.Close()
        Catch ex As Exception
            ErrorReports("UpdatePayDay2", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Does the same as the parameterless overload but only for one member code, passing each
    ''' matching subject to the two-argument overload.
    ''' </summary>
    Public Sub UpdatePayDay(ByVal strMemberCode As String)
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT " & _
            "	subject " & _
            "FROM " & _
            "	Member_Subject " & _
            "WHERE " & _
            "	Code=@Code AND Status='정상' AND Pricediv=1 "
            With cmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
            End With
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If reader.HasRows = True Then
                While reader.Read = True
                    UpdatePayDay(strMemberCode, reader.Item(0))
                End While
            End If
            reader.Close()
        Catch ex As Exception
            ErrorReports("UpdatePayDay1", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sets PayDate for one member's subject. It treats the largest PriceNum as a number of class
    ''' days to count and takes the weekly class days from the member's timetable or, failing that,
    ''' the subject's timetable. It then walks that many class days forward from today, or backward
    ''' when the number is negative.
    ''' </summary>
    Public Sub UpdatePayDay(ByVal strMemberCode As String, ByVal strSubject As String)
        ''결제일을 갱신함
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand

        Dim nPayDay, nWeekNum, nDayCount, nIsPay As Integer
        Dim ndayoff As Integer = 0
        Dim bIsFind As Boolean = False
        ' bIsPay is indexed 0 = Sunday through 6 = Saturday, matching both the column order of the
        ' timetable query and the values of Now.DayOfWeek; ndayoff counts how many of these days
        ' are set.
        Dim bIsPay(6) As Boolean

        bIsPay(0) = False
        bIsPay(1) = False
        bIsPay(2) = False
        bIsPay(3) = False
        bIsPay(4) = False
        bIsPay(5) = False
        bIsPay(6) = False

        Try
            DB.Open()
            '미납입횟수
            cmd.CommandType = CommandType.Text
            ' ISNULL turns "no matching row" into 0, so nDayCount is 0 rather than Nothing when
            ' the member has no such subject.
            cmd.CommandText = "SELECT ISNULL(MAX(PriceNum), 0) FROM Member_Subject WHERE Code=@Code AND Status='정상' AND PriceDiv=1 AND subject=@subject  "

            With cmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
                .Add("@subject", SqlDbType.VarChar).Value = strSubject
            End With
            nDayCount = cmd.ExecuteScalar()

            '수강일체크
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT WeekSun, WeekMon, WeekTue, WeekWed, WeekThu, WeekFri, WeekSat FROM Member_Timetable WHERE Code=@Code "
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If reader.HasRows = True Then
                Dim j As Integer
                While reader.Read()
                    For j = 0 To 6
                        ' Several timetable rows are merged with OR, and the Not bIsPay(j) guard
                        ' makes ndayoff count each weekday once, so a Monday set in two rows still
                        ' adds only 1.
                        If CBool(reader.Item(j)) AndAlso Not bIsPay(j) Then
                            bIsPay(j) = True
                            ndayoff += 1
                        End If
                    Next
                End While
                bIsFind = True
            End If
            reader.Close()

            ' The subject's own schedule is used only when the member has no timetable rows at
            ' all. Weekday names matching none of the cases are ignored but still mark the lookup
            ' as found.
            If bIsFind = False Then
                cmd.CommandType = CommandType.Text
                cmd.CommandText = "SELECT DISTINCT " & _
                "	C.d_weekday " & _
                "FROM " & _
                "	Subject A " & _
                "		INNER JOIN TimeTable	B ON A.SubjectTime = B.TimeDiv " & _
                "		INNER JOIN Subject_TimeTable 	C ON A.Subject = C.Subject AND C.d_timetable = B.timeorder+1 " & _
                "WHERE " & _
                "	A.Subject = @subject "

                reader = cmd.ExecuteReader()
                If reader.HasRows = True Then
                    Dim itmp
                    While reader.Read()
                        itmp = reader.Item(0)
                        Select Case itmp
                            Case "일요일"
                                bIsPay(0) = True
                                ndayoff += 1
                            Case "월요일"
                                bIsPay(1) = True
                                ndayoff += 1
                            Case "화요일"
                                bIsPay(2) = True
                                ndayoff += 1
                            Case "수요일"
                                bIsPay(3) = True
                                ndayoff += 1
                            Case "목요일"
                                bIsPay(4) = True
                                ndayoff += 1
                            Case "금요일"
                                bIsPay(5) = True
                                ndayoff += 1
                            Case "토요일"
                                bIsPay(6) = True
                                ndayoff += 1
                        End Select
                    End While
                    bIsFind = True
                End If
                reader.Close()
            End If

            ' With no schedule from either source, every day counts as a class day, so the date
            ' ends up exactly nDayCount days from today.
            If bIsFind = False Then
                Dim i As Integer
                For i = 0 To 6
                    bIsPay(i) = True
                Next
                ndayoff = 7
            End If

            '결제일계산
            Dim k As Integer
            ' If a schedule was found but marks no day, ndayoff stays 0 and PayDate becomes the
            ' current time.
            If ndayoff > 0 Then
                If nDayCount >= 0 Then
                    ' Whole weeks are counted first, then the remaining sessions are walked day by
                    ' day. Example: nDayCount 5, classes Mon/Wed/Fri, today Monday gives 7 days
                    ' for one week and a remainder of 2. Monday uses one (8), Tuesday is skipped
                    ' (9), Wednesday uses the last (10), Thursday passes (11), and the loop stops
                    ' at Friday, giving next week's Friday. A count of 0 stops on today if it is a
                    ' class day, otherwise on the next class day.
                    nPayDay = Math.Floor(nDayCount / ndayoff) * 7
                    nIsPay = nDayCount Mod ndayoff
                    For k = 0 To 6
                        If bIsPay((Now.DayOfWeek + k) Mod 7) Then
                            If nIsPay = 0 Then Exit For
                            nIsPay -= 1
                        End If
                        nPayDay += 1
                    Next
                ElseIf nDayCount < 0 Then
                    nPayDay = Math.Floor(Math.Abs(nDayCount) / ndayoff) * 7 * -1
                    nIsPay = Math.Abs(nDayCount) Mod ndayoff
                    For k = 0 To 6
                        ' Walks backward from today instead. With nDayCount -1 and Mon/Wed/Fri
                        ' classes on a Wednesday, today uses the one session, Tuesday is stepped
                        ' over, and the loop stops at Monday, giving -2 days.
                        If bIsPay((Now.DayOfWeek - k + 7) Mod 7) Then
                            If nIsPay = 0 Then Exit For
                            nIsPay -= 1
                        End If
                        nPayDay -= 1
                    Next
                End If
            ElseIf ndayoff = 0 Then
                nPayDay = 0
            End If


            'Member_Subject갱신
            cmd.CommandText = "UPDATE Member_Subject SET PayDate=@PayDate WHERE Code=@Code AND PriceDiv=1 AND Status='정상' AND Subject=@Subject "
            ' Parameters are not cleared here, so @Code and @subject from the first query are
            ' reused and only @PayDate is added; the update depends on that earlier setup staying
            ' in place.
            With cmd.Parameters
                .Add("@PayDate", SqlDbType.DateTime).Value = Now.AddDays(nPayDay)
            End With
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("UpdatePayDay2", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' 포인트를 변경합니다.
    ''' </summary>
    ''' <remarks>성공적으로 포인트가 변경되면 True를 리턴합니다.</remarks>
    Public Function AddPoint(ByVal code As String, ByVal point As Integer, ByVal reserve As String, ByVal RegDate As DateTime) As Boolean
        ' Passes an empty jumin on to the full overload.
        Return AddPoint(code, "", point, reserve, RegDate)
    End Function

    Public Function AddPoint(ByVal code As String, ByVal jumin As String, ByVal point As Integer, ByVal reserve As String) As Boolean
        ' Stamps the change with the current time.
        Return AddPoint(code, jumin, point, reserve, Now)
    End Function

    Public Function AddPoint(ByVal code As String, ByVal jumin As String, ByVal point As Integer, ByVal reserve As String, ByVal RegDate As DateTime) As Boolean
        ' Guest sessions and a zero point change return False before any database work. Any other
        ' value, positive or negative, is sent to SP_SET_POINT2 together with the logged-in user
        ' id.
        If IS_GUEST_USER Then Return False
        If point = 0 Then Return False
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_SET_POINT2"
            With cmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = code
                .Add("@Reserve", SqlDbType.VarChar).Value = reserve
                .Add("@RePoint", SqlDbType.Int).Value = point
                .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                .Add("@RegDate", SqlDbType.DateTime).Value = RegDate
            End With
            cmd.ExecuteNonQuery()
            ' True only means the procedure ran without an exception; the number of rows it
            ' affected is not checked.
            Return True
        Catch ex As Exception
            ErrorReports("AddPoint", ex.Message, ex.StackTrace)
            Return False
        Finally
            DB.Close()
        End Try
    End Function

    ''' <summary>
    ''' 포인트를 리셋합니다. 
    ''' </summary>
    Public Function AddPointReset(ByVal Code As String, ByVal Jumin As String, ByVal ResetData As Boolean) As Boolean
        ' Guests get False. Otherwise Code and the ResetData flag go to SP_SET_POINT_RESET, and
        ' True is returned once it runs without error.
        If IS_GUEST_USER Then Return False
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "SP_SET_POINT_RESET"
            With cmd.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = Code
                .Add("@ResetData", SqlDbType.Bit).Value = ResetData
            End With
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorReports("AddPointReset", ex.Message, ex.StackTrace)
            Return False
        Finally
            DB.Close()
        End Try
    End Function


    Public Function ReturnSMS() As Integer
        If IS_GUEST_USER Then Return 0
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.StoredProcedure
            ' The database-qualified name runs the procedure in Velsaza whatever the connection's
            ' default database is.
            cmd.CommandText = "Velsaza..SP_GET_REMIND_SMS"
            With cmd.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            End With
            ' The scalar is converted implicitly to Integer, so an empty result (Nothing) becomes
            ' 0. A value that cannot be converted throws and lands in the Catch, which also
            ' returns 0.
            Return cmd.ExecuteScalar

        Catch ex As Exception
            ErrorReports("RetrunSMS", ex.Message, ex.StackTrace)
            Return 0
        Finally
            DB.Close()
        End Try
    End Function

    Public Function fnReturnFtpSize() As clsMyList
        ' clsMyList(0, 0) is what guests get and what is returned on any error, so callers always
        ' receive an object.
        Dim result As New clsMyList(0, 0)
        If IS_GUEST_USER Then Return result
        Dim DB As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim cmd As SqlClient.SqlCommand = DB.CreateCommand
        Try
            DB.Open()
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "Velsaza..SP_SELECT_Academy_PayInfo_For_Academy"
            With cmd.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
            End With
            Dim rdr As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If rdr.HasRows Then
                While rdr.Read
                    ' Bytes are divided by 1024 and rounded by CLng, which rounds halves to even:
                    ' 1536 bytes gives 1.5 and shows as 2, and 2560 gives 2.5 and also shows as 2.
                    ' TextData reads as used/total.
                    result.TextData = NPASS.FormatComma(CLng(rdr("FtpUseByte") / 1024)) & "/" & NPASS.FormatComma(CLng(rdr("FtpTotalByte") / 1024))
                    ' CodeData keeps the raw total bytes and CodeData2 the raw used bytes as text;
                    ' if several rows come back, the last row's values win.
                    result.CodeData = rdr("FtpTotalByte").ToString
                    result.CodeData2 = rdr("FtpUseByte").ToString
                End While
            End If
        Catch ex As Exception
            ErrorReports("fnReturnFtpSize", ex.Message, ex.StackTrace)
        Finally
            DB.Close()
        End Try
        Return result
    End Function
End Module
