''' <summary>
''' Handles database work for a member's subjects and books, and builds a caller display string for
''' a member. Each function opens its own SqlConnection from DBCONN.ConnectionString and binds its
''' parameters once. It then reuses that one command for several statements in order, sends
''' exceptions to ErrorReports and closes the connection in Finally. Adding or ending a subject also
''' changes the member's Status in the Member table, and on success may queue an automatic SMS
''' through SMSSEND and GenerateSMS(1). Book deletion is left to a stored procedure, then shown to
''' the user and written to the work log.
''' </summary>
Module MEMBERFUNCTION
#Region "수강생 과목 추가 등 관련 함수"
    ' *******************************************************************************************************
    ' Procedure : fnMemberSubjectReg()
    ' Purpose   : 수강생 과목 추가
    ' Return    : BOOLEAN (성공/실패)
    ' Parameters: 
    '               strMemberCode (수강생 코드)
    '               strSubject (추가할 과목)
    '               intPrice (과목 수강료)
    '               isPriceDiv (금액 분할 납부 (True:분할, False:일반)
    ' *******************************************************************************************************
    Public Function fnMemberSubjectReg(ByVal strMemberCode As String, ByVal strSubject As String, _
                                       ByVal intPrice As Integer, ByVal isPriceDiv As Boolean, ByVal strTeacher As String, _
                                       ByVal strClass As String, ByVal dtPayDate As Date, ByVal IsAutoSms As Boolean) As Boolean
        Dim comDB As SqlClient.SqlCommand
        Dim isSuccess As Boolean = False
        Dim connDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString)
        comDB = connDB.CreateCommand

        Try
            connDB.Open()
            With comDB.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
                .Add("@Subject", SqlDbType.VarChar).Value = strSubject
                .Add("@Price", SqlDbType.Int).Value = intPrice

                ' PriceNum is -1 for a single payment and 0 for split payment, and PriceDiv
                ' records the same choice as a bit.
                If False = isPriceDiv Then
                    .Add("@PriceNum", SqlDbType.Int).Value = -1
                    .Add("@PriceDiv", SqlDbType.Bit).Value = False
                Else
                    .Add("@PriceNum", SqlDbType.Int).Value = 0
                    .Add("@PriceDiv", SqlDbType.Bit).Value = True
                End If

                .Add("@Teacher", SqlDbType.VarChar).Value = strTeacher
                .Add("@Class", SqlDbType.VarChar).Value = strClass
                .Add("@PayDate", SqlDbType.SmallDateTime).Value = dtPayDate
                .Add("@IsAutoSms", SqlDbType.Bit).Value = IsAutoSms
            End With

            comDB.CommandType = CommandType.Text
            ' Nothing is inserted while the member already has a '정상' row for this subject; the
            ' function then returns False without logging an error.
            comDB.CommandText = "SELECT COUNT(*) FROM Member_Subject WHERE code=@code AND subject=@subject AND status='정상' "

            ' The scalar comes back as an Object and is compared to 0 by late-bound conversion; a
            ' count of 1 or more skips the insert.
            If comDB.ExecuteScalar = 0 Then
                ' The insert and the Member update run as one batch sharing @Code. ExecuteNonQuery
                ' returns the rows affected across the batch, so a successful insert alone gives a
                ' count above 0. Every new subject sets the member to '미납'.
                comDB.CommandText = "INSERT INTO Member_Subject(Code, Status, Subject, Price, Pricenum, " & _
                                    "Teacher, Class, PayDate, PriceDiv, SubjectMemo, IsAutoSms) VALUES(@Code, " & _
                                    "'정상', @Subject, @Price, @PriceNum, @Teacher, @Class, @PayDate, @PriceDiv, '', @IsAutoSms); " & _
                                    "UPDATE Member SET Status='미납' WHERE Code=@Code "

                If comDB.ExecuteNonQuery > 0 Then
                    isSuccess = True
                End If

                ' The SMS step runs while the connection is still open and inside the Try. If it
                ' throws, the exception is logged, but isSuccess is already True and the function
                ' still returns True.
                If isSuccess Then
                    ' SMS 발송
                    If SMSSEND.AutoSendSms_SubjectAdd(strMemberCode, strSubject, intPrice) Then
                        GenerateSMS(1)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorReports("MemberFunction::gfnMemberSubjectReg", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try

        Return isSuccess
    End Function


    ' *******************************************************************************************************
    ' Procedure : fnMemberSubjectEnd()
    ' Purpose   : 수강생 과목 종료
    ' Return    : 
    '               성공:True, 실패:False
    ' Parameters: 
    '               strMemberCode : 수강생 코드
    '               strSubject : 종료할 과목
    ' *******************************************************************************************************
    Public Function fnMemberSubjectEnd(ByVal strMemberCode As String, ByVal strSubject As String, _
                                       ByVal dtEndDate As Date, ByVal strEndReason As String, _
                                       ByVal isUncollectInit As Boolean, ByVal isUncollectRecal As Boolean) As Boolean
        Dim comDB As SqlClient.SqlCommand
        Dim isSuccess As Boolean = False
        Dim connDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString)
        comDB = connDB.CreateCommand

        Try
            connDB.Open()
            With comDB.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
                .Add("@Subject", SqlDbType.VarChar).Value = strSubject
                ' The one end date is bound twice: as SmallDateTime for the pay-period arithmetic
                ' and as DateTime for the stored EndDate.
                .Add("@PayDate", SqlDbType.SmallDateTime).Value = dtEndDate
                .Add("@EndDate", SqlDbType.DateTime).Value = dtEndDate
                .Add("@EndMemo", SqlDbType.VarChar).Value = strEndReason
            End With

            ' The reset matches only the '정상' row of this member and subject, which is the row
            ' ended just below, not rows ended earlier.
            If isUncollectInit Or isUncollectRecal Then
                ' 과목 미납금  계산 초기화
                comDB.CommandText = "UPDATE B SET B.uncollect = 0 FROM Member_Subject B " &
                                    "WHERE Code=@Code AND Subject=@Subject AND Status='정상' "
                ' When only isUncollectInit is set, the subject's unpaid amount stays at 0.
                comDB.ExecuteNonQuery()

                If isUncollectRecal Then
                    ' 과목 미납금  재계산
                    comDB.CommandText = "UPDATE B SET B.Uncollect = B.Price * ((DATEDIFF(DD, B.PayDate, @PayDate)/30)+1) FROM Member_Subject B " & _
                                        "WHERE Code=@Code AND Subject=@Subject AND Status='정상' " & _
                                        "AND CONVERT(CHAR(10), B.PayDate, 120) < CONVERT(CHAR(10), @PayDate, 120) " & _
                                        "AND B.PriceDiv=0 "
                    comDB.ExecuteNonQuery()
                End If
            End If

            ' This must come after the reset and recalculation, because those match only rows
            ' still '정상'. Once this update runs, they would find nothing.
            comDB.CommandText = "UPDATE Member_Subject SET Status='종료', EndDate=@EndDate, EndMemo=@EndMemo " &
                                "WHERE Code=@Code AND Subject=@Subject AND Status='정상' "

            If comDB.ExecuteNonQuery > 0 Then
                isSuccess = True
            End If

            If isSuccess Then
                ' 과목 종료후 수강생의 다른 과목이 모두 '종료' 상태이면 '미등록' 처리
                comDB.CommandText = "SELECT COUNT(Subject) FROM Member_Subject WHERE Code=@Code AND Status='정상' "

                ' If no '정상' subject remains for the member, the member is set to '미등록'. A member
                ' with other active subjects keeps their current status.
                If comDB.ExecuteScalar = 0 Then
                    comDB.CommandText = "UPDATE Member SET Status='미등록' WHERE Code=@Code"
                    comDB.ExecuteNonQuery()
                End If
            End If
        Catch ex As Exception
            ErrorReports("MemberFunction:gfnMemberSubjectEnd:", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try

        ' The end SMS is queued after the connection is closed, and only when a subject row was
        ' actually ended.
        If isSuccess Then
            If SMSSEND.AutoSendSms_SubjectEnd(strMemberCode, strSubject) Then
                GenerateSMS(1)
            End If
        End If

        Return isSuccess
    End Function


    ' *******************************************************************************************************
    ' Procedure : fnMemberBookDel()
    ' Purpose   : 수강생 교재 삭제
    ' Return    : BOOLEAN (성공/실패)
    ' Parameters: 
    '               intIdx (수강생 교재 인덱스)
    '               isStockAdd (재고추가 유무)
    ' *******************************************************************************************************
    Public Function fnMemberBookDel(ByVal intIdx As Integer, ByVal isStockAdd As Boolean) As Boolean

        Dim comDB As SqlClient.SqlCommand
        Dim intAffect As Integer = 0
        Dim isSuccess As Boolean = False
        Dim connDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString)
        comDB = connDB.CreateCommand

        Try
            connDB.Open()
            comDB.CommandType = CommandType.StoredProcedure
            comDB.CommandText = "SP_DELETE_Member_Book"
            With comDB.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx
                .Add("@StockAddTF", SqlDbType.Bit).Value = isStockAdd
            End With

            ' The first column of the procedure's first result row is read as the affected count.
            ' It stays 0 if an exception is thrown, so a failed call is also logged again below.
            intAffect = comDB.ExecuteScalar
        Catch ex As Exception
            ErrorReports("MEMBERFUNCTION::fnMemberBookDel", ex)
        Finally
            connDB.Close()
        End Try
        If intAffect > 0 Then
            ShowMsg("선택한 교재가 삭제 되었습니다.", 2)
            ' The work log entry records whether stock was given back, using the isStockAdd flag.
            Call fnAddWorking("수강생 교재 삭제" & IIf(isStockAdd, "(재고반영)", "(재고반영안함)"))
            isSuccess = True
        Else
            ' A zero or missing count is reported as an error together with the count, and the
            ' function returns False.
            ErrorReports("MEMBERFUNCTION::fnMemberBookDel", "수강생 교재 삭제 오류", intAffect)
        End If

        Return isSuccess

    End Function
#End Region
#Region "CIDAlet용 수강생 정보"
    Public Function fnMemberInfoForCIdAlet(ByVal strMemberCode As String) As String
        Dim comDB As SqlClient.SqlCommand
        Dim dtrDB As SqlClient.SqlDataReader

        Dim returnStr As String = ""
        Dim connDB As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBCONN.ConnectionString)
        comDB = connDB.CreateCommand

        Try
            connDB.Open()
            With comDB.Parameters
                .Clear()
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
            End With
            ' A Level of '-1' is turned into an empty string, so it prints the same as no level.
            comDB.CommandText = "SELECT nickname, CASE Level WHEN '-1' THEN '' ELSE Level END Level FROM Member WHERE Code = @Code "

            dtrDB = comDB.ExecuteReader

            If dtrDB.HasRows Then
                ' If more than one row matched, the last row read decides the result.
                While dtrDB.Read()
                    ' A level of "0" or empty shows the nickname alone. Any other level is put in
                    ' front with a space; for example, level "3" and nickname "ABC" give "3 ABC".
                    If "0" = dtrDB.Item("level").ToString Or dtrDB.Item("level").ToString.Length = 0 Then
                        returnStr = dtrDB.Item("nickname")
                    Else
                        returnStr = dtrDB.Item("level") & " " & dtrDB.Item("nickname")
                    End If
                End While
            End If

            dtrDB.Close()

        Catch ex As Exception
            ErrorReports("MemberFunction:gfnMemberInfoForCIdAlet:", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try

        ' An empty string is returned when no member matches or the query fails; trailing
        ' whitespace is removed from the result.
        Return returnStr.TrimEnd
    End Function
#End Region

End Module
