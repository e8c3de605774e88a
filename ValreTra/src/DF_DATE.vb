' Converts between solar and lunar dates, looks up holiday names and reshapes date and time values
' for display and comparison. fnGetLun2Sol and fnGetSol2Lun ask a stored procedure through one
' shared database call, while fnGetSun2Moon and fnGetMoon2Sun compute locally with
' KoreanLunisolarCalendar. fnGetHoliday checks fixed month-day tables before any database lookup,
' and the lunar branch of fnBirthDayTF calls fnGetSol2Lun, so it needs the database. No state is
' kept between calls.
Imports System.Globalization
Imports System.Data.SqlClient

Public Module DF_DATE
    Public Function fnGetLun2Sol(ByVal LunarDate As String) As String
        Dim strSolar As String = DF_DATE.fnGetDateChange(LunarDate, "")
        Return strSolar
    End Function

    Public Function fnGetSol2Lun(ByVal SolarDate As DateTime) As String
        Return DF_DATE.fnGetDateChange("", DF.fnFormatDate(SolarDate, DF.DateFormat.yyyyMMdd))
    End Function

    Public Function fnGetSol2Lun(ByVal SolarDate As String) As String
        Return DF_DATE.fnGetDateChange("", SolarDate)
    End Function

    ''' <summary>
    ''' Each wrapper fills only one of the two dates and sends the other as an empty string. On any
    ''' error the result stays empty and is logged as fnGetSol2Lun whichever wrapper called; when no
    ''' row comes back, ExecuteScalar gives Nothing instead of an empty string.
    ''' </summary>
    Private Function fnGetDateChange(ByVal LunarDate As String, ByVal SolarDate As String) As String
        Dim strSolar As String = ""

        Dim sqlConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)
        Dim sqlComm As SqlCommand = sqlConn.CreateCommand

        Try
            With sqlComm
                .CommandType = CommandType.StoredProcedure
                ' The three-part name picks the database explicitly, with the default schema,
                ' whatever database the connection string opens.
                .CommandText = "VelsazaSolution..SP_PROGRAM_LUNAR2SOLAR_SELECT"

                With .Parameters
                    .Clear()
                    .Add("@LunarDate", SqlDbType.VarChar).Value = LunarDate
                    .Add("@SolarDate", SqlDbType.VarChar).Value = SolarDate
                End With

                sqlConn.Open()
                strSolar = .ExecuteScalar
            End With
        Catch exERR As Exception
            fnErrorReportNcontrol("fnGetSol2Lun", exERR)
        Finally
            sqlConn.Close()
        End Try

        Return strSolar
    End Function

    Public Function fnGetSun2Moon(ByVal dtDate As Date) As String
        Return fnFormatDateSunMoon(dtDate, True)
    End Function

    Public Function fnGetMoon2Sun(ByVal dtDate As Date) As Date
        Return fnFormatDateSunMoon(dtDate, False)
    End Function

    ''' <summary>
    ''' Returns Object so one routine can give text for solar to lunar and a Date for lunar to
    ''' solar. Nothing is caught here, so a date outside the calendar's supported range, or a lunar
    ''' day the month lacks, raises to the caller.
    ''' </summary>
    Private Function fnFormatDateSunMoon(ByVal dtDate As Date, ByVal blnSunTF As Boolean) As Object
        Dim blnIsLeapMonth As Boolean
        Dim dtReturn As Object

        Dim koreanCalendar As New KoreanLunisolarCalendar
        Dim intDay, intLeapMonth, intMonth, intYear As Integer

        If blnSunTF = True Then ' 양력을 음력으로    
            intYear = koreanCalendar.GetYear(dtDate)
            intMonth = koreanCalendar.GetMonth(dtDate)
            intDay = koreanCalendar.GetDayOfMonth(dtDate)

            ' In a leap year the calendar numbers months 1 to 13, placing the leap month right
            ' after the month it repeats, and GetLeapMonth returns that position. With a leap
            ' month after month 4, GetLeapMonth is 5: month 5, the leap month, becomes 4, month 6
            ' becomes 5 and month 4 stays 4, so the leap and regular months give the same number.
            If koreanCalendar.GetMonthsInYear(intYear) > 12 Then ' 윤달이 있는 해라면   
                intLeapMonth = koreanCalendar.GetLeapMonth(intYear)
                blnIsLeapMonth = koreanCalendar.IsLeapMonth(intYear, intMonth)
                If blnIsLeapMonth = True Then ' 윤달이면   
                    intMonth = intMonth - 1
                Else ' 윤달이 아니면   
                    If intMonth > intLeapMonth Then intMonth = intMonth - 1
                End If
            End If

            ' The lunar year, month and day are returned as "yyyy-MM-dd" text, as fnGetSol2Lun gives
            ' them; no Date holds a lunar 2/29 or 2/30.
            dtReturn = CStr(intYear) & "-" & intMonth.ToString("00") & "-" & intDay.ToString("00")
        Else ' 음력을 양력으로   
            blnIsLeapMonth = False
            ' The Date's fields are read as lunar values, so a lunar day no solar month holds,
            ' such as the 30th of the second month, cannot be passed in.
            intYear = dtDate.Year
            intMonth = dtDate.Month
            intDay = dtDate.Day


            ' With GetLeapMonth at 5, lunar month 4 stays 4 while lunar month 5 becomes calendar
            ' month 6, stepping over the leap month at position 5.
            If koreanCalendar.GetMonthsInYear(intYear) > 12 Then ' 윤달이 있는 해라면   
                intLeapMonth = koreanCalendar.GetLeapMonth(intYear)
                If blnIsLeapMonth = True Then ' 윤달이면   
                    intMonth = intMonth + 1
                Else ' 윤달이 아니면   
                    ' intLeapMonth - 1 을 해주는이유는 만약 윤달이 4월이라면 윤달을 제외하고 실제 5월이 나와야하기 때문에 (intLeapMonth - 1) 로 비교를 해주어야한다.     
                    If intMonth > intLeapMonth - 1 Then intMonth = intMonth + 1
                End If
            End If
            dtReturn = koreanCalendar.ToDateTime(intYear, intMonth, intDay, 0, 0, 0, 0)
        End If

        Return dtReturn
    End Function

    Public Function fnGetHoliday(ByVal FeteDate As DateTime) As String
        Return fnGetHoliday(FeteDate, False, False)
    End Function

    Public Function fnGetHoliday(ByVal FeteDate As DateTime, ByVal blnBankHolidayTF As Boolean) As String
        Return fnGetHoliday(FeteDate, blnBankHolidayTF, False)
    End Function

    Public Function fnGetHoliday(ByVal FeteDate As DateTime, ByVal blnBankHolidayTF As Boolean, ByVal blnDbSearchTF As Boolean) As String
        Dim strVal As String = ""
        Dim strHoliday As String = ""
        Try
            strVal = FeteDate.ToString("MM-dd")
            ' Dates are matched as MM-dd text, so these days match in every year. A result's first
            ' letter shows its table: R for this one, B for the next.
            Select Case strVal
                Case "01-01"
                    strHoliday = "R신정"
                Case "03-01"
                    strHoliday = "R삼일절"
                Case "05-01"
                    strHoliday = "R근로자의날"
                Case "05-05"
                    strHoliday = "R어린이날"
                Case "06-06"
                    strHoliday = "R현충일"
                Case "08-15"
                    strHoliday = "R광복절"
                Case "10-03"
                    strHoliday = "R개천절"
                Case "12-25"
                    strHoliday = "R크리스마스"
                Case Else
                    strHoliday = ""
            End Select

            ' Consulted only when blnBankHolidayTF is False and the first table gave nothing: a
            ' 04-05 date gets its B entry with the flag False, and with it True stays empty unless
            ' the database step finds a name.
            If blnBankHolidayTF = False And strHoliday.Length = 0 Then
                Select Case strVal
                    Case "04-05"
                        strHoliday = "B식목일"
                    Case "05-08"
                        strHoliday = "B어버이날"
                    Case "05-15"
                        strHoliday = "B스승의날"
                    Case "07-17"
                        strHoliday = "B제헌절"
                    Case "10-01"
                        strHoliday = "B국군의날"
                    Case "10-09"
                        strHoliday = "B한글날"
                    Case Else
                        strHoliday = ""
                End Select
            End If

            ' The database is asked only on request and only when neither table matched, so
            ' fixed-date holidays never cost a query.
            If blnDbSearchTF = True And strHoliday.Length = 0 Then
                strHoliday = fnGetHoliday_FromDB(FeteDate, blnBankHolidayTF)
            End If
        Catch ex As Exception
            DF.fnErrorReportNcontrol("DF_DATE:fnGetHoliday", ex)
        End Try

        Return strHoliday
    End Function

    ''' <summary>
    ''' Fills 31 slots indexed by day minus one, so a row with DateDay 15 lands in slot 14; days
    ''' with no row stay empty, and when two rows share a day the later one wins. Uses the same
    ''' procedure as fnGetHoliday_FromDB, sent a year and month instead of a date.
    ''' </summary>
    Public Function fnGetHoliday_FromDB_Month(ByVal intTargetYear As Integer, ByVal intTargetMonth As Integer) As String()
        Dim dt As New DataTable()
        Dim i As Integer = 0
        Dim strReturn(30) As String

        Try
            Dim strQry As String = "VelsazaSolution..SP_PROGRAM_HOLIDAY_SELECT_FOR_DF_DATE"
            Dim arrParam(1) As SqlParameter
            arrParam(0) = New SqlParameter("@TargetYear", intTargetYear)
            arrParam(1) = New SqlParameter("@TargetMonth", intTargetMonth)

            dt = DBCONN.fnGetExecProcSelect(strQry, arrParam)

            ' Runs only after the query returns, so if the query throws every slot is still
            ' Nothing rather than empty.
            For i = 0 To 30
                strReturn(i) = ""
            Next

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    strReturn(dr("DateDay") - 1) = dr("HolidayName")
                Next
            End If

        Catch ex As Exception
            fnErrorReportNcontrol("DF_DATE:fnGetHoliday_FromDB_Month", ex)
        End Try

        Return strReturn
    End Function

    Private Function fnGetHoliday_FromDB(ByVal FeteDate As DateTime, ByVal intBankHolidayTF As Boolean) As String
        Dim dt As New DataTable()
        Dim strHoliday As String = ""

        Try
            Dim strQry As String = "VelsazaSolution..SP_PROGRAM_HOLIDAY_SELECT_FOR_DF_DATE"
            Dim arrParam(0) As SqlParameter
            arrParam(0) = New SqlParameter("@FeteDate", FeteDate)

            dt = DBCONN.fnGetExecProcSelect(strQry, arrParam)

            If dt.Rows.Count > 0 Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    ' With several rows, the name from the last row is kept.
                    strHoliday = dr("HolidayName")
                Next
            End If

        Catch ex As Exception
            fnErrorReportNcontrol("DF_DATE:fnGetHoliday_FromDB", ex)
        End Try

        Return strHoliday
    End Function

    ''' <summary>
    ''' Strips separators and reinserts slashes by digit count, so text can be reformatted as it is
    ''' typed: "850315" gives "85/03/15", "1985315" gives "1985/3/15" and "19850315" gives
    ''' "1985/03/15". Beyond eight characters only the first eight are kept. A Nothing input is
    ''' reported and yields an empty string.
    ''' </summary>
    Public Function fnTextDateChanged(ByVal strBirth As String) As String
        Dim strReturn As String = ""

        Try
            strBirth = strBirth.Replace("/", "").Replace(".", "").Replace("-", "")
            Select Case strBirth.Length
                Case 0, 1
                    strReturn = strBirth
                Case 2
                    strReturn = strBirth & "/"
                Case 3
                    strReturn = strBirth.Substring(0, 2) & "/" & strBirth.Substring(2, 1)
                Case 4
                    strReturn = strBirth.Substring(0, 2) & "/" & strBirth.Substring(2, 1) & "/" & strBirth.Substring(3, 1)
                Case 5
                    strReturn = strBirth.Substring(0, 2) & "/" & strBirth.Substring(2, 2) & "/" & strBirth.Substring(4, 1)
                Case 6
                    strReturn = strBirth.Substring(0, 2) & "/" & strBirth.Substring(2, 2) & "/" & strBirth.Substring(4, 2)
                Case 7
                    strReturn = strBirth.Substring(0, 4) & "/" & strBirth.Substring(4, 1) & "/" & strBirth.Substring(5, 2)
                Case 8
                    strReturn = strBirth.Substring(0, 4) & "/" & strBirth.Substring(4, 2) & "/" & strBirth.Substring(6, 2)
                Case Else
                    strReturn = strBirth.Substring(0, 4) & "/" & strBirth.Substring(4, 2) & "/" & strBirth.Substring(6, 2)
            End Select
        Catch ex As Exception
            fnErrorReportNcontrol("fnTextDateChanged", ex)
            strReturn = ""
        End Try

        Return strReturn
    End Function

    ''' <summary>
    ''' Counts the birth year as age one: a year above 99 gives the current year minus it plus one.
    ''' Smaller values are two-digit years, placed in the 1900s when above the current year's last
    ''' two digits and in the 2000s otherwise; with those digits at 30, input 85 counts from 1985
    ''' and 12 from 2012.
    ''' </summary>
    Public Function fnAgeCalurate(ByVal InputYear As Integer) As Integer
        Dim intAge As Integer = 0

        If InputYear > 99 Then
            intAge = Now.Year - InputYear + 1
        Else
            If InputYear > Now.Year - 2000 Then
                intAge = Now.Year - InputYear - 1900 + 1
            Else
                intAge = Now.Year - InputYear - 2000 + 1
            End If
        End If

        Return intAge
    End Function

    Public Function fnGetOneTime(ByVal InDate As Date) As Date
        Return fnGetOneTime(InDate, False)
    End Function

    ''' <summary>
    ''' 날짜를 2000년 1월 1일 기준으로 변경하여 시간만 남겨 반환합니다.
    ''' </summary>
    ''' <param name="InDate">변경하고자 하는 날짜</param>
    ''' <returns>2000년 1월 1일로 변경된 날짜</returns>
    Public Function fnGetOneTime(ByVal InDate As Date, ByVal DaySkip4Hour As Boolean) As Date
        Return fnGetOneTime(InDate, DaySkip4Hour, False)
    End Function

    ''' <summary>
    ''' Moves the time onto a fixed base day, so only the time of day counts, and pushes times
    ''' before 04:00 to the next day: 23:30 stays on the base day while 01:15 moves ahead and
    ''' compares later, keeping a day that runs from 04:00 to 03:59 in order.
    ''' </summary>
    Public Function fnGetOneTime(ByVal InDate As Date, ByVal DaySkip4Hour As Boolean, ByVal SecondZero As Boolean) As Date
        Dim newDate As Date = InDate

        If SecondZero = True Then
            newDate = CDate("2000-01-01 " + InDate.ToString("HH:mm:00"))
        Else
            newDate = CDate("2000-01-01 " + InDate.ToString("HH:mm:ss"))
        End If

        If newDate.Hour < 4 Then
            newDate = newDate.AddDays(1)
        End If

        Return newDate
    End Function

    ''' <summary>
    ''' The date is reduced to month and day, so the parse below fills in the current year; a
    ''' February 29 birthday then fails IsDate and gives False outside leap years.
    ''' </summary>
    Public Function fnBirthDayTF(ByVal strBirthday As Date) As Boolean
        Return DF_DATE.fnBirthDayTF(strBirthday.ToString("MM/dd"), True, Now)
    End Function

    ''' <summary>
    ''' In the solar branch only month and day are compared with dtTargetDate. The lunar branch
    ''' compares with the lunar date of dtTargetDate.
    ''' </summary>
    Public Function fnBirthDayTF(ByVal strBirthday As String, ByVal lbnSunTF As Boolean, ByVal dtTargetDate As DateTime) As Boolean
        Dim blnbirth As Boolean = False

        Try
            If lbnSunTF = True Then
                If IsDate(strBirthday) Then
                    If CDate(strBirthday).ToString("M\/d") = dtTargetDate.ToString("M\/d") Then
                        blnbirth = True
                    End If
                End If
            Else
                Try
                    ' Dots and dashes become slashes, so "1985.03.15" and "03-15" split alike.
                    ' Three parts are read as year, month and day, two as month and day; the year
                    ' is ignored, and any other count or a non-numeric part gives False.
                    strBirthday = strBirthday.Replace(".", "/").Replace("-", "/")

                    Select Case strBirthday.Split("/").Length
                        Case 3
                            If IsNumeric(strBirthday.Split("/")(0)) And IsNumeric(strBirthday.Split("/")(1)) And IsNumeric(strBirthday.Split("/")(2)) Then
                                ' Compares with positions 1 and 2 of fnGetSol2Lun's result split
                                ' on "-"; since And evaluates both sides, each check makes two
                                ' database calls.
                                If CInt(strBirthday.Split("/")(1)) = CInt(DF_DATE.fnGetSol2Lun(dtTargetDate).Split("-")(1)) And CInt(strBirthday.Split("/")(2)) = CInt(DF_DATE.fnGetSol2Lun(dtTargetDate).Split("-")(2)) Then
                                    blnbirth = True
                                End If
                            End If
                        Case 2
                            If IsNumeric(strBirthday.Split("/")(0)) And IsNumeric(strBirthday.Split("/")(1)) Then
                                If CInt(strBirthday.Split("/")(0)) = CInt(DF_DATE.fnGetSol2Lun(dtTargetDate).Split("-")(1)) And CInt(strBirthday.Split("/")(1)) = CInt(DF_DATE.fnGetSol2Lun(dtTargetDate).Split("-")(2)) Then
                                    blnbirth = True
                                End If
                            End If
                    End Select
                Catch ex As Exception
                    fnErrorReportNcontrol("fnBirthDayTF0", ex, DF_DATE.fnGetSol2Lun(dtTargetDate))
                End Try
            End If
        Catch ex As Exception
            fnErrorReportNcontrol("fnBirthDayTF1", ex)
        End Try

        Return blnbirth
    End Function
End Module
