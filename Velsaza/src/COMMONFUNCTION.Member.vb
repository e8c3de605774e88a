Imports System.Data.SqlClient

' 수강생 등록/삭제와 사용 통계(SMS 건수, 수납액, 포인트, 수강생 수)
Partial Module COMMONFUNCTION

    ' *******************************************************************************************************
    ' Procedure : CallMemberRegisterData()
    ' Purpose   : 수강생 기본정보 저장 (IsModify False: 신규 INSERT, True: 기존 수강생 UPDATE)
    '             추가 항목(Etc1~3)은 Member_EtcInfo에 저장한다.
    ' Return    : 성공:True, 실패:False
    ' *******************************************************************************************************
    Public Function CallMemberRegisterData(ByVal Code As String, ByVal Status As String, ByVal Name As String, ByVal Jumin As String, _
                                           ByVal NickName As String, ByVal Sex As String, ByVal BirthYear As Integer, ByVal BirthDay As String, ByVal Lunar As String, _
                                           ByVal Tel As String, ByVal Mobile1 As String, ByVal Mobile2 As String, ByVal Mobile2Div As String, _
                                           ByVal Job As String, ByVal Student As String, ByVal SchoolName As String, ByVal SchoolGrade As Integer, _
                                           ByVal Graduate As String, ByVal EduCard As String, ByVal RealCard As String, ByVal Level As String, _
                                           ByVal Email As String, ByVal Zip As String, ByVal Address1 As String, ByVal Address2 As String, _
                                           ByVal Memo As String, ByVal RegReason As String, ByVal RegDate As Date, _
                                           ByVal Etc1 As String, ByVal Etc2 As String, ByVal Etc3 As String, ByVal IsModify As Boolean) As Boolean
        ' Each call opens its own connection and builds one command whose parameter collection is
        ' reused by every statement below. The @Code and @Etc1~3 values added once serve the
        ' INSERT or UPDATE, the timetable insert and the EtcInfo rewrite.
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        ' 전화번호 칸이 비어 있으면 "--"가 되므로 빈 값으로 저장한다.
        If Tel.Replace("-", "").Length = 0 Then Tel = ""
        If Mobile1.Replace("-", "").Length = 0 Then Mobile1 = ""
        If Mobile2.Replace("-", "").Length = 0 Then Mobile2 = ""
        ' BirthDay is tested after removing slashes and trimming, so a value made only of
        ' separators and spaces, such as " / ", is stored as empty. Otherwise the original text is
        ' kept.
        If BirthDay.Replace("/", "").Trim.Length = 0 Then BirthDay = ""
        ' 생년월일(Birth)은 연도와 월/일을 모두 알 때만 날짜로 남긴다.
        Dim Birth As Object = DBNull.Value
        ' For example, BirthYear 1990 and BirthDay "03/15" give "1990/03/15", which IsDate
        ' accepts, so Birth becomes that date. BirthYear 0 leaves Birth as DBNull, which the
        ' DateTime parameter writes as NULL.
        If BirthYear > 0 AndAlso IsDate(BirthYear & "/" & BirthDay) Then Birth = CDate(BirthYear & "/" & BirthDay)
        Try
            connDB.Open()
            With comDB.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = Code
                .Add("@Status", SqlDbType.VarChar).Value = Status
                .Add("@Name", SqlDbType.VarChar).Value = Name.Trim
                .Add("@Jumin", SqlDbType.VarChar).Value = Jumin
                .Add("@NickName", SqlDbType.VarChar).Value = NickName
                .Add("@Sex", SqlDbType.VarChar).Value = Sex
                .Add("@BirthYear", SqlDbType.Int).Value = BirthYear
                .Add("@BirthDay", SqlDbType.VarChar).Value = BirthDay
                .Add("@Birth", SqlDbType.DateTime).Value = Birth
                ' The bit is true only when Lunar equals "음력" exactly; any other text, including
                ' empty, stores false.
                .Add("@Lunar", SqlDbType.Bit).Value = (Lunar = "음력")
                .Add("@Tel", SqlDbType.VarChar).Value = Tel
                .Add("@Mobile1", SqlDbType.VarChar).Value = Mobile1
                .Add("@Mobile2", SqlDbType.VarChar).Value = Mobile2
                .Add("@Mobile2Div", SqlDbType.VarChar).Value = Mobile2Div
                .Add("@Job", SqlDbType.VarChar).Value = Job
                .Add("@Student", SqlDbType.VarChar).Value = Student
                .Add("@SchoolName", SqlDbType.VarChar).Value = SchoolName
                .Add("@SchoolGrade", SqlDbType.Int).Value = SchoolGrade
                .Add("@Graduate", SqlDbType.VarChar).Value = Graduate
                .Add("@EduCard", SqlDbType.VarChar).Value = EduCard
                .Add("@RealCard", SqlDbType.VarChar).Value = RealCard
                .Add("@Level", SqlDbType.VarChar).Value = Level
                .Add("@Email", SqlDbType.VarChar).Value = Email
                .Add("@Zip", SqlDbType.VarChar).Value = Zip
                .Add("@Address1", SqlDbType.VarChar).Value = Address1
                .Add("@Address2", SqlDbType.VarChar).Value = Address2
                .Add("@Memo", SqlDbType.VarChar).Value = Memo
                .Add("@RegReason", SqlDbType.VarChar).Value = RegReason
                .Add("@RegDate", SqlDbType.DateTime).Value = RegDate
                .Add("@Etc1", SqlDbType.VarChar).Value = Etc1
                .Add("@Etc2", SqlDbType.VarChar).Value = Etc2
                .Add("@Etc3", SqlDbType.VarChar).Value = Etc3
            End With
            ' Only the INSERT writes the Status argument and starts Uncollect at 0. The UPDATE
            ' branch leaves Status, Uncollect and Code as they are in the table.
            If IsModify = False Then
                comDB.CommandText = "INSERT INTO Member(Code, Status, Name, Jumin, NickName, Sex, BirthYear, BirthDay, Birth, Lunar, Tel, Mobile1, Mobile2, Mobile2Div, " & _
                                    "Job, Student, SchoolName, SchoolGrade, Graduate, EduCard, RealCard, Level, Email, Zip, Address1, Address2, Memo, RegReason, RegDate, Uncollect) " & _
                                    "VALUES(@Code, @Status, @Name, @Jumin, @NickName, @Sex, @BirthYear, @BirthDay, @Birth, @Lunar, @Tel, @Mobile1, @Mobile2, @Mobile2Div, " & _
                                    "@Job, @Student, @SchoolName, @SchoolGrade, @Graduate, @EduCard, @RealCard, @Level, @Email, @Zip, @Address1, @Address2, @Memo, @RegReason, @RegDate, 0)"
            Else
                ' 수정할 때는 수강 상태를 건드리지 않는다(수강 과목과 퇴원 처리가 정한다).
                comDB.CommandText = "UPDATE Member SET Name=@Name, Jumin=@Jumin, NickName=@NickName, Sex=@Sex, BirthYear=@BirthYear, BirthDay=@BirthDay, Birth=@Birth, " & _
                                    "Lunar=@Lunar, Tel=@Tel, Mobile1=@Mobile1, Mobile2=@Mobile2, Mobile2Div=@Mobile2Div, Job=@Job, Student=@Student, SchoolName=@SchoolName, " & _
                                    "SchoolGrade=@SchoolGrade, Graduate=@Graduate, EduCard=@EduCard, RealCard=@RealCard, Level=@Level, Email=@Email, Zip=@Zip, " & _
                                    "Address1=@Address1, Address2=@Address2, Memo=@Memo, RegReason=@RegReason, RegDate=@RegDate WHERE Code=@Code"
            End If
            ' When no row is affected, as with an UPDATE whose Code matches no member, the method
            ' returns False before touching the timetable or EtcInfo. Exceptions, such as a
            ' rejected INSERT, go to the Catch instead.
            If comDB.ExecuteNonQuery() = 0 Then Return False

            ' 신규 수강생은 빈 주간 시간표 행을 갖는다(수업 시간표로 갱신이 채운다).
            If IsModify = False Then
                comDB.CommandText = "INSERT INTO Member_TimeTable(Code) VALUES(@Code)"
                comDB.ExecuteNonQuery()
            End If

            ' Extra info is rewritten by delete-then-insert, so it works whether or not a row
            ' already exists for the code. These steps are separate statements outside any
            ' transaction. If one throws, the Member row written above stays saved, yet the method
            ' returns False.
            comDB.CommandText = "DELETE FROM Member_EtcInfo WHERE Code=@Code"
            comDB.ExecuteNonQuery()
            comDB.CommandText = "INSERT INTO Member_EtcInfo(Code, Etc1, Etc2, Etc3) VALUES(@Code, @Etc1, @Etc2, @Etc3)"
            comDB.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION:CallMemberRegisterData", ex.Message, ex.StackTrace)
            Return False
        Finally
            ' Finally closes the connection on every path, including the early Return False inside
            ' the Try.
            connDB.Close()
        End Try
    End Function

    ' *******************************************************************************************************
    ' Procedure : MemberRemove()
    ' Purpose   : 퇴원생 삭제 (수강생과 그 수강/수납/출결 자료). 퇴원생이 아니면 삭제하지 않는다.
    ' Return    : 삭제:True, 퇴원생이 아니거나 실패:False
    ' *******************************************************************************************************
    Public Function MemberRemove(ByVal Code As String) As Boolean
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            ' This single @Code parameter is shared by the status check, every child DELETE and
            ' the final Member DELETE.
            comDB.Parameters.Add("@Code", SqlDbType.VarChar).Value = Code
            comDB.CommandText = "SELECT COUNT(*) FROM Member WHERE Code=@Code AND Status='퇴교'"
            ' An unknown code also counts 0 here, so it returns False with nothing deleted, the
            ' same as a member whose Status is not '퇴교'.
            If CInt(comDB.ExecuteScalar()) = 0 Then Return False
            ' Table names come only from this fixed array. The related tables are cleared one by
            ' one before the Member row. If any DELETE throws, the loop stops: the tables already
            ' emptied stay empty and the Member row remains.
            For Each strTable As String In New String() {"Member_Subject", "Member_Payment", "Member_BookLending", "Member_Counsel", "Member_Family", _
                                                          "Member_Photo", "Member_EtcInfo", "Member_Car", "Member_License", "Member_Expire", "Member_TimeTable", "Attend"}
                comDB.CommandText = "DELETE FROM " & strTable & " WHERE Code=@Code"
                comDB.ExecuteNonQuery()
            Next
            comDB.CommandText = "DELETE FROM Member WHERE Code=@Code"
            ' True depends only on the Member row being deleted. How many rows the child DELETEs
            ' removed is not checked.
            Return comDB.ExecuteNonQuery() > 0
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION:MemberRemove", ex.Message, ex.StackTrace)
            Return False
        Finally
            connDB.Close()
        End Try
    End Function

    ' *******************************************************************************************************
    ' 사용 통계: 오늘 날짜의 Academy_Static 행에 보낸 SMS 건수, 수납액(천원), 적립 포인트를 더하고,
    ' 수강생 수(정상/미등록/퇴원)를 다시 센다.
    ' *******************************************************************************************************
    Public Sub GenerateSMS(ByVal Count As Integer)
        ' The three public adders each pass a fixed column name to AddStatic, which adds the
        ' amount to today's row. For example, GeneratePayment(15) on a row holding PaymentThousand
        ' 40 leaves 55.
        AddStatic("SmsCount", Count)
    End Sub

    Public Sub GeneratePayment(ByVal Thousand As Integer)
        AddStatic("PaymentThousand", Thousand)
    End Sub

    Public Sub GeneratePoint(ByVal Point As Integer)
        AddStatic("PointCount", Point)
    End Sub

    ''' <summary>
    ''' Unlike the adders, this recomputes the three member counts from the Member table. Repeated
    ''' calls on the same day overwrite them with the current totals instead of accumulating.
    ''' </summary>
    Public Sub GenerateStatic()
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            ' EnsureStaticRow clears the parameters and adds @StaticDate, which the UPDATE below
            ' relies on.
            EnsureStaticRow(comDB)
            ' Members whose Status is none of '정상', '미등록' or '퇴교' fall into none of the three
            ' counts.
            comDB.CommandText = "UPDATE Academy_Static SET " & _
                                "MemberCount=(SELECT COUNT(*) FROM Member WHERE Status='정상'), " & _
                                "UnregCount=(SELECT COUNT(*) FROM Member WHERE Status='미등록'), " & _
                                "EndCount=(SELECT COUNT(*) FROM Member WHERE Status='퇴교') " & _
                                "WHERE StaticDate=@StaticDate"
            comDB.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION:GenerateStatic", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' strColumn is concatenated into the SQL text, and the callers shown pass only SmsCount,
    ''' PaymentThousand and PointCount. Failures are only reported through ErrorReports; the caller
    ''' gets no result.
    ''' </summary>
    Private Sub AddStatic(ByVal strColumn As String, ByVal Value As Integer)
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            EnsureStaticRow(comDB)
            ' @Value must be added after EnsureStaticRow, because that call clears the parameter
            ' collection; adding it earlier would drop it.
            comDB.Parameters.Add("@Value", SqlDbType.Int).Value = Value
            ' The column is increased in place, so concurrent calls each add their own amount. For
            ' example, SmsCount 10 plus Value 3 becomes 13.
            comDB.CommandText = "UPDATE Academy_Static SET " & strColumn & "=" & strColumn & "+@Value WHERE StaticDate=@StaticDate"
            comDB.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION:AddStatic", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
    End Sub

    Private Sub EnsureStaticRow(ByVal comDB As SqlCommand)
        comDB.Parameters.Clear()
        ' Now.Date drops the time of day, so every call on the same local calendar day targets the
        ' same row.
        comDB.Parameters.Add("@StaticDate", SqlDbType.DateTime).Value = Now.Date
        comDB.CommandText = "SELECT COUNT(*) FROM Academy_Static WHERE StaticDate=@StaticDate"
        If CInt(comDB.ExecuteScalar()) = 0 Then
            comDB.CommandText = "INSERT INTO Academy_Static(StaticDate, SmsCount, PaymentThousand, PointCount, MemberCount, UnregCount, EndCount) " & _
                                "VALUES(@StaticDate, 0, 0, 0, 0, 0, 0)"
            comDB.ExecuteNonQuery()
        End If
    End Sub

End Module
