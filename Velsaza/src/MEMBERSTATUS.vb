Imports System.Data.SqlClient

' *******************************************************************************************************
' 수강생 결제/상태 모듈: 납부 기록(Member_Payment), 교재 판매(Member_BookLending, Income),
' 수강생 상태와 미납금 재계산, 수강생/직원 사진.
' *******************************************************************************************************
Module MEMBERSTATUS

    ' *******************************************************************************************************
    ' Procedure : MemberPayment()
    ' Purpose   : 납부 한 건을 Member_Payment에 기록
    ' Return    : 새 납부 번호(No), 실패 시 ""
    ' *******************************************************************************************************
    Public Function MemberPayment(ByVal Code As String, ByVal Jumin As String, ByVal PriceTitle As String, ByVal Subject As String, _
                                  ByVal PayDiv As String, ByVal Payment As Integer, ByVal PayCard As String, ByVal PayDate As Date, _
                                  ByVal CmsIdx As Integer, ByVal IsCashReceipt As Boolean, ByVal CashReceiptNum As Integer, ByVal SubjectIdx As Object) As String
        ' Year and month come from PayDate, so a payment dated in March gives PayMonth 3 and that
        ' date's year. Start date, end date and promotion are stored empty.
        Return MemberPayment(Code, Jumin, PriceTitle, Subject, PayDiv, Payment, PayCard, PayDate.Year, PayDate.Month, PayDate, "", "", "", CmsIdx, IsCashReceipt, CashReceiptNum, SubjectIdx)
    End Function

    Public Function MemberPayment(ByVal Code As String, ByVal Jumin As String, ByVal PriceTitle As String, ByVal Subject As String, _
                                  ByVal PayDiv As String, ByVal Payment As Integer, ByVal PayCard As String, ByVal PayYear As Integer, ByVal PayMonth As Integer, _
                                  ByVal PayDate As Date, ByVal Promotion As String, _
                                  ByVal CmsIdx As Integer, ByVal IsCashReceipt As Boolean, ByVal CashReceiptNum As Integer, ByVal SubjectIdx As Object) As String
        ' Works like the full overload, but with empty start and end dates.
        Return MemberPayment(Code, Jumin, PriceTitle, Subject, PayDiv, Payment, PayCard, PayYear, PayMonth, PayDate, "", "", Promotion, CmsIdx, IsCashReceipt, CashReceiptNum, SubjectIdx)
    End Function

    Public Function MemberPayment(ByVal Code As String, ByVal Jumin As String, ByVal PriceTitle As String, ByVal Subject As String, _
                                  ByVal PayDiv As String, ByVal Payment As Integer, ByVal PayCard As String, ByVal PayYear As Integer, ByVal PayMonth As Integer, _
                                  ByVal PayDate As Date, ByVal StartDate As String, ByVal EndDate As String, ByVal Promotion As String, _
                                  ByVal CmsIdx As Integer, ByVal IsCashReceipt As Boolean, ByVal CashReceiptNum As Integer, ByVal SubjectIdx As Object) As String
        ' SELECT @@IDENTITY runs in the same batch and session as the insert, so it returns the
        ' identity value that the insert has just produced.
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            comDB.CommandText = "INSERT INTO Member_Payment(Code, Jumin, PriceTitle, Subject, PayDiv, PayCard, Payment, PayYear, PayMonth, PayDate, " & _
                                "StartDate, EndDate, Promotion, CmsIdx, IsCashReceipt, CashReceiptNum, SubjectIdx, UserID, RegDate) " & _
                                "VALUES(@Code, @Jumin, @PriceTitle, @Subject, @PayDiv, @PayCard, @Payment, @PayYear, @PayMonth, @PayDate, " & _
                                "@StartDate, @EndDate, @Promotion, @CmsIdx, @IsCashReceipt, @CashReceiptNum, @SubjectIdx, @UserID, GETDATE()); SELECT @@IDENTITY"
            With comDB.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = Code
                .Add("@Jumin", SqlDbType.VarChar).Value = Jumin
                .Add("@PriceTitle", SqlDbType.VarChar).Value = PriceTitle
                .Add("@Subject", SqlDbType.VarChar).Value = Subject
                .Add("@PayDiv", SqlDbType.VarChar).Value = PayDiv
                ' 카드명은 카드 결제에만 남긴다.
                .Add("@PayCard", SqlDbType.VarChar).Value = IIf(PayDiv = "카드 결제", PayCard, "")
                .Add("@Payment", SqlDbType.Int).Value = Payment
                .Add("@PayYear", SqlDbType.Int).Value = PayYear
                .Add("@PayMonth", SqlDbType.Int).Value = PayMonth
                .Add("@PayDate", SqlDbType.DateTime).Value = PayDate
                .Add("@StartDate", SqlDbType.VarChar).Value = StartDate
                ' An end date of "수강종료" is stored as an empty string; any other value is stored as
                ' given.
                .Add("@EndDate", SqlDbType.VarChar).Value = IIf(EndDate = "수강종료", "", EndDate)
                .Add("@Promotion", SqlDbType.VarChar).Value = Promotion
                .Add("@CmsIdx", SqlDbType.Int).Value = CmsIdx
                .Add("@IsCashReceipt", SqlDbType.Bit).Value = IsCashReceipt
                .Add("@CashReceiptNum", SqlDbType.Int).Value = CashReceiptNum
                ' SubjectIdx may be Nothing; concatenating it with "" and applying Val turn that
                ' into 0. Val keeps leading digits, so "12" becomes 12.
                .Add("@SubjectIdx", SqlDbType.Int).Value = Val(SubjectIdx & "")
                .Add("@UserID", SqlDbType.VarChar).Value = VARS.LOGIN_USER_ID
            End With
            ' The new number is returned as text. Because a real number is never empty, the ""
            ' returned on failure lets callers tell the two cases apart.
            Return CStr(CInt(comDB.ExecuteScalar()))
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:MemberPayment", ex.Message, ex.StackTrace)
            Return ""
        Finally
            connDB.Close()
        End Try
    End Function

    ' *******************************************************************************************************
    ' Procedure : MemberBookAdd()
    ' Purpose   : 교재 판매/대여 한 건을 Member_BookLending에, 판매 대금을 Income에 기록
    ' Return    : "-" & 새 교재 번호(Idx) (영수증 출력에서 음수는 교재를 뜻한다), 실패 시 ""
    ' *******************************************************************************************************
    Public Function MemberBookAdd(ByVal Code As String, ByVal BookTitle As String, ByVal LendDiv As String, ByVal BookPrice As Integer, _
                                  ByVal PayStatus As String, ByVal PayDiv As String, ByVal PayCard As String, ByVal PayDate As Date, _
                                  ByVal Memo As String, ByVal CmsIdx As Integer, ByVal IsCashReceipt As Boolean, ByVal CashReceiptNum As Integer) As String
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            ' The Status column is filled from @LendDiv, so a new row starts with its lending type
            ' as its status.
            comDB.CommandText = "INSERT INTO Member_BookLending(Code, BookTitle, LendDiv, BookPrice, PayStatus, PayDiv, PayCard, PayDate, Memo, " & _
                                "CmsIdx, IsCashReceipt, CashReceiptNum, Status, RegDate) " & _
                                "VALUES(@Code, @BookTitle, @LendDiv, @BookPrice, @PayStatus, @PayDiv, @PayCard, @PayDate, @Memo, " & _
                                "@CmsIdx, @IsCashReceipt, @CashReceiptNum, @LendDiv, GETDATE()); SELECT @@IDENTITY"
            With comDB.Parameters
                .Add("@Code", SqlDbType.VarChar).Value = Code
                .Add("@BookTitle", SqlDbType.VarChar).Value = BookTitle
                .Add("@LendDiv", SqlDbType.VarChar).Value = LendDiv
                .Add("@BookPrice", SqlDbType.Int).Value = BookPrice
                .Add("@PayStatus", SqlDbType.VarChar).Value = PayStatus
                .Add("@PayDiv", SqlDbType.VarChar).Value = PayDiv
                .Add("@PayCard", SqlDbType.VarChar).Value = IIf(PayDiv = "카드 결제", PayCard, "")
                .Add("@PayDate", SqlDbType.DateTime).Value = PayDate
                .Add("@Memo", SqlDbType.VarChar).Value = Memo
                .Add("@CmsIdx", SqlDbType.Int).Value = CmsIdx
                .Add("@IsCashReceipt", SqlDbType.Bit).Value = IsCashReceipt
                .Add("@CashReceiptNum", SqlDbType.Int).Value = CashReceiptNum
            End With
            ' The book row's identity is read before the same command is reused for the Income
            ' insert.
            Dim idx As Integer = CInt(comDB.ExecuteScalar())

            ' 완납된 판매 대금은 입출금 내역에 수입으로 남긴다.
            If PayStatus = "완납" AndAlso BookPrice > 0 Then
                ' The command keeps its earlier parameters, so @PayDate from the book insert
                ' becomes the income date. The two inserts are not in one transaction: if the
                ' Income insert fails, the book row remains and the method returns "".
                comDB.CommandText = "INSERT INTO Income(Incomediv, Incometitle, Incomeprice, expenseprice, memo, regdate) " & _
                                    "VALUES(@Incomediv, @Incometitle, @Incomeprice, 0, @IncomeMemo, @PayDate)"
                With comDB.Parameters
                    .Add("@Incomediv", SqlDbType.VarChar).Value = "수입"
                    .Add("@Incometitle", SqlDbType.VarChar).Value = "교재 " & LendDiv
                    .Add("@Incomeprice", SqlDbType.Int).Value = BookPrice
                    .Add("@IncomeMemo", SqlDbType.VarChar).Value = BookTitle & "(" & Code & ")"
                End With
                comDB.ExecuteNonQuery()
            End If
            ' The identity is negated, so 42 becomes "-42". Sales that are unpaid or have price 0
            ' write no Income row.
            Return CStr(idx * -1)
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:MemberBookAdd", ex.Message, ex.StackTrace)
            Return ""
        Finally
            connDB.Close()
        End Try
    End Function

    ' *******************************************************************************************************
    ' Procedure : UpdateMemberStatus()
    ' Purpose   : 진행 중인 수강 과목이 있는 '미등록' 수강생은 '정상', 과목이 모두 끝난 '정상' 수강생은 '미등록'
    ' *******************************************************************************************************
    Public Sub UpdateMemberStatus()
        ' Both statements share one connection but run outside any transaction.
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            ' Order matters here: promotion runs first, so a member with any '정상' subject ends as
            ' '정상' after both statements.
            comDB.CommandText = "UPDATE Member SET Status='정상' WHERE Status='미등록' " & _
                                "AND Code IN (SELECT Code FROM Member_Subject WHERE Status='정상')"
            comDB.ExecuteNonQuery()
            ' 수강 과목이 있었는데 모두 끝난 수강생만 '미등록'으로 돌린다.
            comDB.CommandText = "UPDATE Member SET Status='미등록' WHERE Status='정상' " & _
                                "AND Code IN (SELECT Code FROM Member_Subject) " & _
                                "AND Code NOT IN (SELECT Code FROM Member_Subject WHERE Status='정상')"
            comDB.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:UpdateMemberStatus", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
    End Sub

    ' *******************************************************************************************************
    ' Procedure : UpdateMemberUncollect()
    ' Purpose   : 월별 납부 과목의 미납금 재계산: 납부 예정일(PayDate)이 지난 기간마다 수강료 한 번
    ' *******************************************************************************************************
    Public Sub UpdateMemberUncollect()
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            ' A single @Today parameter, holding today's date with no time part, serves both
            ' statements.
            comDB.Parameters.Add("@Today", SqlDbType.DateTime).Value = Now.Date
            ' DATEDIFF in days divided by 30 is integer division, so each full 30 days past the
            ' due date adds one more fee. Due today gives Price × 1, 29 days late also gives Price
            ' × 1, and 65 days late gives Price × 3. Only monthly subjects (PriceDiv=0) that are
            ' in progress change.
            comDB.CommandText = "UPDATE Member_Subject SET Uncollect = Price * ((DATEDIFF(DD, PayDate, @Today)/30)+1) " & _
                                "WHERE Status='정상' AND PriceDiv=0 AND PayDate <= @Today"
            comDB.ExecuteNonQuery()
            ' Subjects not yet due get no outstanding amount. Rows with a NULL PayDate match
            ' neither statement and keep their current value.
            comDB.CommandText = "UPDATE Member_Subject SET Uncollect = 0 " & _
                                "WHERE Status='정상' AND PriceDiv=0 AND PayDate > @Today"
            comDB.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:UpdateMemberUncollect", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
    End Sub

    ' *******************************************************************************************************
    ' Procedure : ReturnMemberPhoto() / ReturnUserPhoto()
    ' Purpose   : 사진(Member_Photo/Users_Photo의 Photo, 없으면 photo 폴더의 파일), 없으면 Nothing
    ' *******************************************************************************************************
    Public Function ReturnMemberPhoto(ByVal Code As String) As Image
        ' The file fallback is photo\<Code>.jpg under the startup folder.
        Return ReturnPhoto("SELECT Photo FROM Member_Photo WHERE Code=@Key", Code, Application.StartupPath & "\photo\" & Code & ".jpg")
    End Function

    Public Function ReturnUserPhoto(ByVal UserId As String) As Image
        Return ReturnPhoto("SELECT Photo FROM Users_Photo WHERE id=@Key", UserId, Application.StartupPath & "\photo\user_" & UserId & ".jpg")
    End Function

    ''' <summary>
    ''' The database image takes precedence; a missing row or a NULL falls through to the file. When
    ''' neither exists, or anything fails, Nothing is returned.
    ''' </summary>
    Private Function ReturnPhoto(ByVal strSQL As String, ByVal Key As String, ByVal strFile As String) As Image
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            comDB.CommandText = strSQL
            comDB.Parameters.Add("@Key", SqlDbType.VarChar).Value = Key
            Dim obj As Object = comDB.ExecuteScalar()
            If obj IsNot Nothing AndAlso Not IsDBNull(obj) Then
                Using ms As New IO.MemoryStream(CType(obj, Byte()))
                    ' The image is copied into a new Bitmap so it stays usable after Using
                    ' disposes the stream, because a GDI+ image loaded from a stream otherwise
                    ' needs that stream kept open.
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            End If
            If IO.File.Exists(strFile) Then
                Using fs As New IO.FileStream(strFile, IO.FileMode.Open, IO.FileAccess.Read)
                    Return New Bitmap(Image.FromStream(fs))
                End Using
            End If
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:ReturnPhoto", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
        Return Nothing
    End Function

    ' *******************************************************************************************************
    ' 수강생 화면의 대화상자들이 쓰는 조회/실행 (값은 @이름, 값 쌍으로 넘긴다)
    ' *******************************************************************************************************
    Friend Function fnMemberTable(ByVal strSQL As String, ByVal ParamArray pa() As Object) As DataTable
        ' Parameters arrive as name and value pairs, so ("@Code", "A1") adds one parameter, and a
        ' trailing name without a value is ignored. Fill opens and closes the connection itself.
        Dim dt As New DataTable
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Try
            Dim adp As New SqlDataAdapter(strSQL, connDB)
            For i As Integer = 0 To pa.Length - 2 Step 2
                adp.SelectCommand.Parameters.AddWithValue(CStr(pa(i)), pa(i + 1))
            Next
            ' On error the table comes back empty, or holding whatever rows were filled before the
            ' failure, so callers cannot tell a failure from an empty result.
            adp.Fill(dt)
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:fnMemberTable", ex.Message, ex.StackTrace)
        Finally
            connDB.Close()
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Takes parameters in the same pairs as fnMemberTable. Returns the affected row count, or -1
    ''' after an error has been logged.
    ''' </summary>
    Friend Function fnMemberExec(ByVal strSQL As String, ByVal ParamArray pa() As Object) As Integer
        Dim connDB As New SqlConnection(DBCONN.ConnectionString)
        Dim comDB As SqlCommand = connDB.CreateCommand
        Try
            connDB.Open()
            comDB.CommandText = strSQL
            For i As Integer = 0 To pa.Length - 2 Step 2
                comDB.Parameters.AddWithValue(CStr(pa(i)), pa(i + 1))
            Next
            Return comDB.ExecuteNonQuery()
        Catch ex As Exception
            ErrorReports("MEMBERSTATUS:fnMemberExec", ex.Message, ex.StackTrace)
            Return -1
        Finally
            connDB.Close()
        End Try
    End Function

End Module
