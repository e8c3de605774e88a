' Shared CMS helpers for the forms. Each database routine opens its own SqlConnection from
' DBCONN.ConnectionString and runs one command. On an exception it reports through ErrorReports
' and returns a fallback value, and the connection is always closed in Finally. fnCreateJobDate
' gets a job date from a stored procedure, fnInsertCmsPayment records a payment request, and
' fnCmsDeleteRequest removes one. The combo fillers load clsMyList items, and the two condition
' functions test a row's status text against the one-letter filter codes those combos carry.
Imports System.Data.SqlClient

Module CMSFUNCTION

    ''' <summary>
    ''' Picks the member or payment procedure by isMember and returns the date it gives for
    ''' inSeedDate, or Date.MinValue after any failure, so callers can test for that value instead
    ''' of catching.
    ''' </summary>
    Function fnCreateJobDate(ByVal inSeedDate As Date, ByVal isMember As Boolean) As Date
        Dim myConn As New SqlConnection(DBCONN.ConnectionString)
        Dim myComm As SqlCommand = myConn.CreateCommand
        Dim resDate As Date = Now()

        Try
            myConn.Open()

            With myComm
                .CommandType = CommandType.StoredProcedure
                If isMember = True Then
                    .CommandText = "Velsaza..SP_SELECT_CmsJobDate_Member"
                Else
                    .CommandText = "Velsaza..SP_SELECT_CmsJobDate_Payment"
                End If

                With .Parameters
                    .Clear()
                    .Add("@WantDate", SqlDbType.DateTime).Value = inSeedDate
                End With

                ' ExecuteScalar returns Object and the assignment converts it implicitly, so a
                ' database NULL fails the conversion and falls to the Catch, giving Date.MinValue.
                resDate = .ExecuteScalar()
            End With

            Return resDate

        Catch ex As Exception
            ErrorReports("COMMONFUNCTION::fnIsHoliday", ex.Message, ex.StackTrace)
            Return Date.MinValue
        Finally
            myConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Refills inComboBox with a placeholder item whose codes are "00", then one item per bank row:
    ''' text BankName, then BankCode and AccountLength, the same argument order as the placeholder.
    ''' </summary>
    Sub UpdateBankList(ByVal inComboBox As ComboBox)
        Dim myConn As New SqlConnection(DBCONN.ConnectionString)
        Dim myComm As SqlCommand = myConn.CreateCommand
        Dim myRead As SqlDataReader

        Try
            myConn.Open()
            myComm.CommandType = CommandType.Text
            myComm.CommandText = "SELECT BankCode, BankName, AccountLength FROM Velsaza..TB_Cms_BankCode "

            myRead = myComm.ExecuteReader
            inComboBox.Items.Clear()
            inComboBox.Items.Add(New clsMyList("은행선택", "00", "00"))
            If myRead.HasRows Then
                Do While myRead.Read
                    inComboBox.Items.Add(New clsMyList(myRead.Item(1), myRead.Item(0), myRead.Item(2)))
                Loop
            Else
                ' With no bank rows the combo is disabled but still holds the placeholder.
                inComboBox.Enabled = False
            End If
            myRead.Close()

            ' The placeholder guarantees at least one item whenever this runs, so selection always
            ' lands on it.
            If inComboBox.Items.Count > 0 Then
                inComboBox.SelectedIndex = 0
            Else
                inComboBox.Enabled = False
            End If

        Catch ex As Exception
            ErrorReports("CMSFUNCTION::UpdateBankList", ex.Message, ex.StackTrace)
        Finally
            myConn.Close()
        End Try
    End Sub


    Function fnInsertCmsPayment(ByVal inMemberCode As String, ByVal inJobDate As Date, ByVal inPrice As Integer)
        Dim myConn As New SqlConnection(DBCONN.ConnectionString)
        Dim myComm As SqlCommand = myConn.CreateCommand

        Try
            myConn.Open()
            With myComm
                .CommandType = CommandType.Text
                ' SerialNum is one above the highest serial among requests on the same calendar
                ' day (style 120 compares yyyy-mm-dd). UPDLOCK and HOLDLOCK hold that range until
                ' commit, so concurrent inserts for one day cannot reuse a number. Example:
                ' serials 1 to 3 on that day give 4; an empty day gives ISNULL 0 plus 1, so 1.
                .CommandText = "SET XACT_ABORT ON " + _
                               "BEGIN TRAN " + _
                               "UPDATE Member_CMS_Info " + _
                               "SET CmsUncollect=CmsUncollect+@ReqPrice " + _
                               "WHERE Code=@Code " + _
                               "INSERT INTO Member_CMS_Request " + _
                               "   (Code, StatusCode, ReqPrice, JobDate, JobCode, SerialNum, RealPrice, TaxPrice, RealDate, RegDate) " + _
                               "SELECT " + _
                               "   @Code, '0000', @ReqPrice, @JobDate, 'N', ISNULL(MAX(SerialNum), 0)+1, 0, 0, GETDATE(), GETDATE() " + _
                               "FROM " + _
                               "   Member_CMS_Request WITH (UPDLOCK, HOLDLOCK) " + _
                               "WHERE " + _
                               "   CONVERT(VARCHAR(10), JobDate, 120)=CONVERT(VARCHAR(10), @JobDate, 120) " + _
                               "COMMIT TRAN " + _
                               "SELECT @@Identity "

                With .Parameters
                    .Clear()
                    .Add("@Code", SqlDbType.VarChar).Value = inMemberCode
                    .Add("@ReqPrice", SqlDbType.Int).Value = inPrice
                    ' Sent as SmallDateTime, so the value is rounded to the minute.
                    .Add("@JobDate", SqlDbType.SmallDateTime).Value = inJobDate
                End With

                Return .ExecuteScalar()
            End With
        Catch ex As Exception
            ErrorReports("CMSFUNCTION::fnInsertCmsPayment", ex.Message, ex.StackTrace)
            Return 0
        Finally
            myConn.Close()
        End Try
    End Function

    '출금 신청 리스트에서 행 삭제
    Function fnCmsDeleteRequest(ByVal strMemberCode As String, _
                                ByVal intRequestIdx As Integer) As Integer

        ' The result starts at 0 and stays 0 after an exception or an unrecognised procedure
        ' result. A positive result maps to 1, and -104 maps to 2.
        fnCmsDeleteRequest = 0

        Dim myConn As New SqlConnection(DBCONN.ConnectionString)
        Dim myComm As SqlCommand = myConn.CreateCommand
        Dim intResult As Integer = 0

        Try
            myComm.CommandType = CommandType.StoredProcedure
            myComm.CommandText = "SP_Delete_Member_Cms_Request"

            With myComm.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intRequestIdx
                .Add("@Code", SqlDbType.VarChar).Value = strMemberCode
            End With

            myConn.Open()

            intResult = myComm.ExecuteScalar()

            Select Case intResult
                Case Is > 0
                    fnCmsDeleteRequest = 1
                Case -104
                    fnCmsDeleteRequest = 2
                Case Else
                    ' Logs the procedure name and raw result; the function still returns 0.
                    ErrorReports("CMSFUNCTION::fnCmsDeleteRequest", myComm.CommandText, intResult)
            End Select

        Catch ex As Exception
            ErrorReports("CMSFUNCTION::fnCmsDeleteRequest", ex)
        Finally
            myConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Letters A to E are the codes fnGetCmsRequestCondition tests. A, selected by default, applies
    ''' no filtering. Its B matches an empty status string, not the label shown.
    ''' </summary>
    Sub fnSetComboCmsRequestStatus(ByVal cboCombo As ComboBox)
        cboCombo.Items.Clear()
        cboCombo.Items.Add(New clsMyList("모든출금상태", "A"))
        cboCombo.Items.Add(New clsMyList("미신청", "B"))
        cboCombo.Items.Add(New clsMyList("신청중", "C"))
        cboCombo.Items.Add(New clsMyList("정상", "D"))
        cboCombo.Items.Add(New clsMyList("요청오류", "E"))
        cboCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Letters A to D are the codes fnGetMemberCmsCondition tests. The B and C labels are the exact
    ''' texts it compares, while D matches any other status.
    ''' </summary>
    Sub fnSetComboCmsStatus(ByVal cboCombo As ComboBox)
        cboCombo.Items.Clear()
        cboCombo.Items.Add(New clsMyList("모든 CMS상태", "A"))
        cboCombo.Items.Add(New clsMyList("미신청", "B"))
        cboCombo.Items.Add(New clsMyList("정상", "C"))
        cboCombo.Items.Add(New clsMyList("신청오류", "D"))
        cboCombo.SelectedIndex = 0
    End Sub

    '회원 CMS 상태와, 신청현황상태값 쿼리후 조건에 맞으면 true 아니면 false
    '발송등록일인 경우의 조건
    Function fnGetMemberCmsCondition(ByVal strCmsStatus As String, _
                                     ByVal strStatusCode As String) As Boolean

        ' Only a matching branch reaches True. A accepts anything, and D accepts any status except
        ' the two named ones. Example: ("신청오류", "D") gives True, ("정상", "B") gives False, and any
        ' code outside A to D gives False.
        fnGetMemberCmsCondition = False

        If strStatusCode = "A" Then
            'pass
        ElseIf strStatusCode = "B" And strCmsStatus = "미신청" Then
            'pass
        ElseIf strStatusCode = "C" And strCmsStatus = "정상" Then
            'pass
        ElseIf strStatusCode = "D" And strCmsStatus <> "정상" And strCmsStatus <> "미신청" Then
            'pass
        Else
            Exit Function
        End If

        fnGetMemberCmsCondition = True
    End Function

    '발송요청건 쿼리후 조건에 맞으면 true 아니면 false
    '발송요청건에 대한 조건들
    Function fnGetCmsRequestCondition(ByVal strCmsStatus As String, _
                                      ByVal strStatusCode As String) As Boolean

        ' Same pattern as fnGetMemberCmsCondition. E accepts any non-empty status other than the
        ' two named ones, so it never overlaps B, which needs an empty status. Codes outside A to
        ' E give False.
        fnGetCmsRequestCondition = False

        If strStatusCode = "A" Then
            'pass
        ElseIf strStatusCode = "B" And strCmsStatus = "" Then
            'pass
        ElseIf strStatusCode = "C" And strCmsStatus = "신청중" Then
            'pass
        ElseIf strStatusCode = "D" And strCmsStatus = "정상" Then
            'pass
        ElseIf strStatusCode = "E" And strCmsStatus <> "" And strCmsStatus <> "정상" And strCmsStatus <> "신청중" Then
            'pass
        Else
            Exit Function
        End If

        fnGetCmsRequestCondition = True

    End Function
End Module
