' Shared module helpers for card and spam checks, holiday lookups, prompts, date bounds, member
' codes and combo box filling. Each database helper opens its own SqlConnection from
' DBCONN.ConnectionString, runs one stored procedure or text query, and closes the connection in
' Finally, so callers keep no connection state between calls. Database exceptions are passed to
' ErrorReports and turned into a fallback return value (-3, an empty string, False, "A" or "-1").
' The combo helpers work on VARS.clsMyList items and match on CodeData. fnMessageBox maps a
' MessageType to a fixed prompt and reports whether the user confirmed.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Partial Module COMMONFUNCTION


#Region " [ 변수선언 ] "
    ''' <summary>
    ''' Chooses which ListView collection fnValidListSelect counts. SelectedItemsCount starts at 1,
    ''' so CheckedItemsCount is 2, and any value other than SelectedItemsCount gets the
    ''' checked-items test.
    ''' </summary>
    Public Enum ValidListItem
        SelectedItemsCount = 1
        CheckedItemsCount
    End Enum
#End Region

#Region " [ 메세지 ] "
    ''' <summary>
    ''' Keys for fnMessageBox, numbered from 0 in declaration order. The four Exists members have no
    ''' case in fnMessageBox, so passing one shows nothing and returns False.
    ''' </summary>
    Public Enum MessageType
        MsgQuestionInsert = 0
        MsgCompliteInsert
        MsgFailInsert
        MsgExistsInsert
        MsgQuestionModify
        MsgCompliteModify
        MsgFailModify
        MsgExistsModify
        MsgQuestionDelete
        MsgCompliteDelete
        MsgFailDelete
        MsgExistsDelete
        MsgClose
        MsgEtcInformation
        MsgEtcExclamation
        MsgEtcQuestion
    End Enum
#End Region

#Region """ [ 유효성 검사 ] """

    ''' <summary>
    ''' Strips dashes and spaces, so "1234-5678 9012" is sent as "123456789012", then passes the
    ''' number to SP_GET_VALID_EDUCARD and maps its scalar result.
    ''' </summary>
    Function IsValidCard(ByVal CardNum As String) As Integer
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        CardNum = CardNum.Replace("-", "").Replace(" ", "")
        '0 : ok
        '-1 유효하지않음
        '-2 사용증인카드입니다.
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.StoredProcedure
            oCmd.CommandText = "SP_GET_VALID_EDUCARD"
            With oCmd.Parameters
                .Clear()
                .Add("@CardNum", SqlDbType.VarChar).Value = CardNum
            End With
            ' The three known codes pass through unchanged and anything else becomes -3. An
            ' exception also gives -3, so callers cannot tell an unknown code from a failure.
            Select Case CInt(oCmd.ExecuteScalar)
                Case 0
                    Return 0
                Case -1
                    Return -1
                Case -2
                    Return -2
                Case Else
                    Return -3
            End Select
        Catch ex As Exception
            ErrorReports("IsValidCard", ex.Message, ex.StackTrace)
            Return -3
        Finally
            oConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Normalises the card number the same way as IsValidCard and asks SP_GET_USING_CARD who holds
    ''' it. The result is "Name(Code)" with both fields trimmed, e.g. Name " A " and Code "00012 "
    ''' give "A(00012)". No rows or an error give an empty string.
    ''' </summary>
    Function IsUsingCard(ByVal CardNum As String) As String
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        Dim oReader As SqlDataReader
        CardNum = CardNum.Replace("-", "").Replace(" ", "")
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.StoredProcedure
            oCmd.CommandText = "SP_GET_USING_CARD"
            With oCmd.Parameters
                .Clear()
                .Add("@CardNum", SqlDbType.VarChar).Value = CardNum
            End With
            ' Only the first row is used, because the Return inside the loop leaves on the first
            ' Read. The Finally block still closes the connection.
            oReader = oCmd.ExecuteReader()
            If oReader.HasRows Then
                While oReader.Read
                    Return oReader("Name").ToString.Trim & "(" & oReader("Code").ToString.Trim & ")"
                End While
            Else
                Return ""
            End If
            oReader.Close()
        Catch ex As Exception
            ErrorReports("IsUsingCard", ex.Message, ex.StackTrace)
            Return ""
        Finally
            oConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the first spam keyword found in the message, or an empty string when none matches.
    ''' </summary>
    Function IsSpamCheck(ByVal Message As String) As String
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        Dim oReader As SqlDataReader
        Dim Result As String = ""
        ' Removes spaces, punctuation, brackets, slashes, symbols and line breaks, then
        ' upper-cases. A keyword split by such characters still matches, e.g. "f-r e.e" becomes
        ' "FREE".
        Message = Message.Replace(" ", "").Replace(".", "").Replace(",", "")
        Message = Message.Replace("[", "").Replace("]", "").Replace("(", "").Replace(")", "").Replace("/", "")
        Message = Message.Replace("-", "").Replace("+", "").Replace("_", "").Replace("=", "").Replace("~", "")
        Message = Message.Replace(vbCr, "").Replace(vbLf, "")
        Message = Message.ToUpper
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.Text
            oCmd.CommandText = "SELECT SpamKeyword FROM Emma..TB_Sms_SpamKeyword "
            oReader = oCmd.ExecuteReader
            If oReader.HasRows Then
                While oReader.Read
                    ' InStr is 1-based and returns 0 when the keyword is absent. The keyword is
                    ' used as stored, without the stripping applied to the message. Rows are
                    ' scanned in the order the query returns them, and the loop stops at the first
                    ' hit.
                    If InStr(Message, CStr(oReader("SpamKeyword"))) <> 0 Then
                        Result = CStr(oReader("SpamKeyword"))
                        Exit While
                    End If
                End While
            End If
        Catch ex As Exception
            ' On error the empty Result is returned, so a failed check looks the same as a message
            ' with no keyword.
            ErrorReports("IsSpamCheck", ex.Message, ex.StackTrace)
        Finally
            oConn.Close()
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Guards list actions. It shows an exclamation box and returns False when the chosen
    ''' collection of lvList is empty, otherwise it returns True.
    ''' </summary>
    Function fnValidListSelect(ByVal lvList As ListView, ByVal CheckType As ValidListItem) As Boolean
        Dim RetBool As Boolean = True
        If CheckType = COMMONFUNCTION.ValidListItem.SelectedItemsCount Then
            If lvList.SelectedItems.Count = 0 Then
                MsgBox("항목을 선택하세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "확인")
                RetBool = False
            End If
        Else
            If lvList.CheckedItems.Count = 0 Then
                MsgBox("항목을 체크하세요.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "확인")
                RetBool = False
            End If
        End If

        Return RetBool
    End Function

    Function fnIsHoliday(ByVal inDate As Date) As Boolean
        '입력한 날짜 - 00:00:00 ~  입력한 날짜 23:59:59
        '입력한 날짜가 Velsaza..TB_Holiday 테이블 HolidayDate 에 있으면 True 
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand

        Try
            oConn.Open()
            oCmd.CommandType = CommandType.Text
            ' CONVERT style 120 formats the parameter as yyyy-mm-dd hh:mi:ss, and VARCHAR(10)
            ' keeps only the date part, so the time of day is dropped before comparing with
            ' HolidayDate.
            oCmd.CommandText = "SELECT COUNT(*) FROM Velsaza..TB_Holiday WHERE HolidayDate=CONVERT(VARCHAR(10), @Date, 120) "
            With oCmd.Parameters
                .Clear()
                .Add("@Date", SqlDbType.DateTime).Value = inDate
            End With
            ' The COUNT result comes back as an Object and is compared with 0 by late binding. An
            ' error returns False, the same answer as a normal day.
            If oCmd.ExecuteScalar > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION::fnIsHoliday", ex.Message, ex.StackTrace)
            Return False
        Finally
            oConn.Close()
        End Try
    End Function


#End Region

#Region """ [ 메세지 ] """
    ''' <summary>
    ''' Shortcut for a message with no extra text.
    ''' </summary>
    Function fnMessageBox(ByVal MsgType As MessageType) As Boolean
        Return fnMessageBox(MsgType, "")
    End Function

    ''' <summary>
    ''' Shows the fixed prompt for MsgType and appends strAddMessage on a new line when it is
    ''' non-empty. MsgClose and the Question types return True only when Yes is clicked. Completion
    ''' and failure notices return True. MsgEtcInformation, MsgEtcExclamation and unlisted types
    ''' return False. The Etc types show strAddMessage alone.
    ''' </summary>
    Function fnMessageBox(ByVal MsgType As MessageType, ByVal strAddMessage As String) As Boolean
        Dim RetValue As Boolean = False
        Select Case MsgType
            ' IIf returns Object, and the & concatenation turns it back into text. With an empty
            ' strAddMessage nothing is appended.
            Case MessageType.MsgCompliteDelete : MsgBox("삭제를 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgCompliteInsert : MsgBox("입력를 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgCompliteModify : MsgBox("수정을 완료 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgQuestionDelete : RetValue = (MsgBox("정말 삭제 하겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "elvetia") = MsgBoxResult.Yes)
            Case MessageType.MsgQuestionModify : RetValue = (MsgBox("수정 하겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "elvetia") = MsgBoxResult.Yes)
            Case MessageType.MsgQuestionInsert : RetValue = (MsgBox("입력 하겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "elvetia") = MsgBoxResult.Yes)
            Case MessageType.MsgFailDelete : MsgBox("삭제를 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgFailInsert : MsgBox("입력를 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgFailModify : MsgBox("수정을 실패 하였습니다." & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Information, "elvetia") : RetValue = True
            Case MessageType.MsgClose : RetValue = (MsgBox("종료 하시겠습니까?" & IIf(strAddMessage.Length > 0, vbCrLf & strAddMessage, ""), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "elvetia") = MsgBoxResult.Yes)
            Case MessageType.MsgEtcInformation : MsgBox(strAddMessage, MsgBoxStyle.Information, "elvetia")
            Case MessageType.MsgEtcExclamation : MsgBox(strAddMessage, MsgBoxStyle.Exclamation, "elvetia")
            Case MessageType.MsgEtcQuestion : RetValue = (MsgBox(strAddMessage, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "elvetia") = MsgBoxResult.Yes)
        End Select

        Return RetValue
    End Function
#End Region

#Region " [ 기타 - 스트링 합하기 ] "
    ''' <summary>
    ''' Drops the time part by formatting as yyyy-MM-dd and parsing back with CDate, so 14:30 on a
    ''' day becomes 00:00:00 of that day. If the round trip fails, the current time is returned.
    ''' </summary>
    Function fnGetDateStart(ByVal dtDate As Date) As Date
        Dim dtReturn As Date = Now
        Try
            dtReturn = CDate(dtDate.ToString("yyyy-MM-dd"))
        Catch ex As Exception
            ErrorReports("Comm::fnGetDateStart", ex)
        End Try
        Return dtReturn
    End Function

    ''' <summary>
    ''' Gives the last millisecond of the given day: midnight of the next day minus 1 ms. For
    ''' example, 14:30 on a day yields 23:59:59.999 of the same day. Together with fnGetDateStart
    ''' this bounds the whole day. On failure the current time is returned.
    ''' </summary>
    Function fnGetDateEnd(ByVal dtDate As Date) As Date
        Dim dtReturn As Date = Now
        Try
            dtReturn = CDate(dtDate.AddDays(1).ToString("yyyy-MM-dd"))
            dtReturn = dtReturn.AddMilliseconds(-1)
        Catch ex As Exception
            ErrorReports("Comm::fnGetDateStart", ex)
        End Try
        Return dtReturn
    End Function

    ''' <summary>
    ''' Asks SP_GET_ACA_STATUS for the value tied to VARS.ACADEMY_CODE and returns the scalar as
    ''' text. Any exception returns "A".
    ''' </summary>
    Function ReturnAcademyCode() As String
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        Dim strResult As String
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.StoredProcedure
            oCmd.CommandText = "Velsaza..SP_GET_ACA_STATUS"
            With oCmd.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With
            strResult = CStr(oCmd.ExecuteScalar)
            Return strResult
        Catch ex As Exception
            ErrorReports("ReturnAcademyCode", ex.Message, ex.StackTrace)
            Return "A"
        Finally
            oConn.Close()
        End Try
    End Function
#End Region

#Region " [ 회원 생성 - 회원번호 자동생성 ] "
    ''' <summary>
    ''' Proposes the next member code as one more than the largest Code across Member,
    ''' Member_Payment and Member_Test_Score, so a code still present in any of the three is not
    ''' handed out. ISNULL makes an empty table contribute 1. Example: maxima 41, 57 and 12 give
    ''' candidates 42, 58 and 13, and "00058" is returned.
    ''' </summary>
    Function GenerateMemberCode() As String
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        ' Three elements, indexes 0 to 2, one per table.
        Dim Arr(2) As Integer
        Dim Max As Integer = 0
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.Text
            oCmd.CommandText = "SELECT ISNULL(MAX(Code), 0) + 1 FROM Member "
            Arr(0) = CInt(oCmd.ExecuteScalar)
            oCmd.CommandText = "SELECT ISNULL(MAX(Code), 0) + 1 FROM Member_Payment "
            Arr(1) = CInt(oCmd.ExecuteScalar)
            oCmd.CommandText = "SELECT ISNULL(MAX(Code), 0) + 1 FROM Member_Test_Score "
            Arr(2) = CInt(oCmd.ExecuteScalar)

            Max = Arr(0)
            If Max < Arr(1) Then Max = Arr(1)
            If Max < Arr(2) Then Max = Arr(2)

            ' PadLeft only pads, so 100000 or more comes back with six or more digits. The "-1"
            ' below signals failure.
            Return Max.ToString.PadLeft(5, "0"c)
        Catch ex As Exception
            ErrorReports("GenerateMemberCode", ex.Message, ex.StackTrace)
            Return "-1"
        Finally
            oConn.Close()
        End Try
    End Function
#End Region

#Region " [ 지역번호 분리 ] "
    ''' <summary>
    ''' Uses a single space as the separator.
    ''' </summary>
    Function ReturnSpaceName(ByVal _name As String) As String
        Return ReturnSpaceName(_name, " ")
    End Function

    ''' <summary>
    ''' Puts _char after every character of _name, including the last. For example, "ABC" with "-"
    ''' gives "A-B-C-", and an empty name gives an empty string.
    ''' </summary>
    Function ReturnSpaceName(ByVal _name As String, ByVal _char As String) As String

        Dim Name As String = ""
        Dim Name2 As String = ""
        Try
            Name = _name

            For intIdx As Integer = 0 To Name.Length - 1
                Name2 = Name2 & Name.Substring(intIdx, 1) & _char
            Next

            Return Name2

        Catch ex As Exception
            ErrorReports("ReturnSpaceName", ex.Message, ex.StackTrace)
            Return ""
        End Try
    End Function
#End Region

#Region " [ 콤보박스 처리 - 코드값으로 인덱스 찾기 (VARS.clsMyList 사용) ] "
    Function fnCodeToComboIndex(ByVal cboBox As ComboBox, ByVal strCode As String) As Integer
        ' An unmatched code gives -1.
        Return fnCodeToComboIndex(cboBox, strCode, False)
    End Function

    ''' <summary>
    ''' Finds the index of the item whose CodeData equals strCode. The search runs only when the
    ''' selected item's type name is clsMyList and the list has items. With nothing selected,
    ''' TypeName gives "Nothing" and the result is -1 even when IsDefaultTF is True. After a search,
    ''' IsDefaultTF True turns a miss into 0.
    ''' </summary>
    Function fnCodeToComboIndex(ByVal cboBox As ComboBox, ByVal strCode As String, ByVal IsDefaultTF As Boolean) As Integer
        Dim RetInt As Integer = -1
        Dim CurItem As VARS.clsMyList
        Try
            If TypeName(cboBox.SelectedItem).ToString.ToUpper = "CLSMYLIST" AndAlso cboBox.Items.Count > 0 Then
                If IsDefaultTF Then RetInt = 0
                For idx As Integer = 0 To cboBox.Items.Count - 1
                    CurItem = CType(cboBox.Items(idx), VARS.clsMyList)
                    If CurItem.CodeData = strCode Then
                        RetInt = idx
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ErrorReports("fnCodeToComboIndex", ex.Message, ex.StackTrace)
        End Try
        Return RetInt
    End Function
#End Region

#Region " [ 콤보박스 처리 - 데이터 값 반환 (VARS.clsMyList 사용) ] "
    ''' <summary>
    ''' Returns the selected item's CodeData, or an empty string when nothing is selected. A
    ''' selected item that is not a clsMyList makes CType throw InvalidCastException, which is
    ''' reported, and the result is an empty string.
    ''' </summary>
    Function fnComboCodeData(ByVal cboBox As ComboBox) As String
        Dim RetStr As String = ""
        Try
            If cboBox.SelectedIndex >= 0 Then
                RetStr = CType(cboBox.SelectedItem, VARS.clsMyList).CodeData
            End If
        Catch ex As Exception
            ErrorReports("fnComboCodeData", ex.Message, ex.StackTrace)
        End Try
        Return RetStr
    End Function

    ''' <summary>
    ''' Reads CodeData2 instead. The type check comes first, so other item types return an empty
    ''' string without an error report.
    ''' </summary>
    Function fnComboCodeData2(ByVal cboBox As ComboBox) As String
        Dim RetStr As String = ""
        Try
            If TypeName(cboBox.SelectedItem).ToString.ToUpper = "CLSMYLIST" AndAlso cboBox.SelectedIndex >= 0 Then
                RetStr = CType(cboBox.SelectedItem, VARS.clsMyList).CodeData2
            End If
        Catch ex As Exception
            ErrorReports("fnComboCodeData2", ex.Message, ex.StackTrace)
        End Try
        Return RetStr
    End Function

    ''' <summary>
    ''' Selects the first item whose CodeData equals Code; if none matches, the selection stays as
    ''' it was. If a scanned item is not a clsMyList, the cast throws and the handler selects index
    ''' 0 when the list has items.
    ''' </summary>
    Sub fnSetComboIdx(ByVal TargetCombo As ComboBox, ByVal Code As String)
        Dim IsFind As Boolean = False
        Dim tmpList As VARS.clsMyList
        Try
            For i As Integer = 0 To TargetCombo.Items.Count - 1
                tmpList = CType(TargetCombo.Items.Item(i), VARS.clsMyList)
                If tmpList.CodeData = Code Then
                    TargetCombo.SelectedIndex = i
                    IsFind = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            If TargetCombo.Items.Count > 0 Then
                TargetCombo.SelectedIndex = 0
            End If
        End Try
    End Sub
#End Region

#Region " [ ETC ] "
    ''' <summary>
    ''' Returns the largest element, starting from -100000. An empty array, or one whose values are
    ''' all below -100000, returns -100000. Each element is assigned to an Integer loop variable, so
    ''' {3, 9, 4} gives 9.
    ''' </summary>
    Function ReturnMax(ByVal MyArray As Array) As Integer
        Dim ReturnInt As Integer = -100000
        Dim CheckInt As Integer
        For Each CheckInt In MyArray
            If ReturnInt < CheckInt Then
                ReturnInt = CheckInt
            End If
        Next

        Return ReturnInt
    End Function

    ''' <summary>
    ''' Returns the number unchanged only when it has more than six characters. Shorter input such
    ''' as "12345" gives an empty string.
    ''' </summary>
    Function fnReturnPhone(ByVal strPhone As String) As String
        Dim strReturn As String = ""
        If strPhone.Length > 6 Then
            strReturn = strPhone
        End If
        Return strReturn
    End Function

    ''' <summary>
    ''' Maps sex and status to an image index. The result is even (0, 2, 4, 6) when strSex is "남자"
    ''' and odd (1, 3, 5, 7) otherwise. Within each set the order is "정상", "미납", "연기", then any
    ''' other status, so "미납" for a non-"남자" value gives 3.
    ''' </summary>
    Function fnMemberStatusIconIndex(ByVal strSex As String, ByVal strStatus As String) As Integer
        Dim RetInt As Integer = 6
        If strSex = "남자" Then
            Select Case strStatus
                Case "정상" : RetInt = 0
                Case "미납" : RetInt = 2
                Case "연기" : RetInt = 4
                Case Else : RetInt = 6
            End Select
        Else
            Select Case strStatus
                Case "정상" : RetInt = 1
                Case "미납" : RetInt = 3
                Case "연기" : RetInt = 5
                Case Else : RetInt = 7
            End Select
        End If
        Return RetInt
    End Function

    '재학학교명에 대한 콤보 정보 가져오기 함수
    Public Sub fnsetcomboSchool(ByVal cboCombo As ComboBox)
        ' Adds each distinct non-empty SchoolName from Member as a raw value, not a clsMyList,
        ' then selects the first. The combo is not cleared, so a second call adds the names again.
        Dim oConn As New SqlConnection(DBCONN.ConnectionString)
        Dim oCmd As SqlCommand = oConn.CreateCommand
        Dim oReader As SqlDataReader
        Try
            oConn.Open()
            oCmd.CommandType = CommandType.Text
            oCmd.CommandText = "SELECT DISTINCT SchoolName FROM Member WHERE LEN(SchoolName) > 0"
            oReader = oCmd.ExecuteReader
            If oReader.HasRows Then
                While oReader.Read
                    cboCombo.Items.Add(oReader(0))
                End While
            End If
            oReader.Close()
            If cboCombo.Items.Count > 0 Then cboCombo.SelectedIndex = 0
        Catch ex As Exception
            ErrorReports("fnsetcomboSchool", ex.Message, ex.StackTrace)
        Finally
            oConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Each grade label is paired with a string one below its number, "0" to "5". When isAll is
    ''' True, an item with "-1" is added first and becomes the default at index 0. Existing items
    ''' are not cleared.
    ''' </summary>
    Sub fnsetcomboSchoolGrade(ByVal cboCombo As ComboBox, ByVal isAll As Boolean)
        Try
            If (isAll) Then
                cboCombo.Items.Add(New VARS.clsMyList("모든학년", "-1"))
            End If
            cboCombo.Items.Add(New VARS.clsMyList("1학년", "0"))
            cboCombo.Items.Add(New VARS.clsMyList("2학년", "1"))
            cboCombo.Items.Add(New VARS.clsMyList("3학년", "2"))
            cboCombo.Items.Add(New VARS.clsMyList("4학년", "3"))
            cboCombo.Items.Add(New VARS.clsMyList("5학년", "4"))
            cboCombo.Items.Add(New VARS.clsMyList("6학년", "5"))
            cboCombo.SelectedIndex = 0
        Catch ex As Exception
            fnErrorReports("fnsetcomboSchoolGrade", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the combo and loads the fixed prefix list, using the same string for both constructor
    ''' arguments, then selects "02".
    ''' </summary>
    Sub fnSetComboPhoneLocal(ByVal cboCombo As ComboBox)
        Try
            cboCombo.Items.Clear()
            cboCombo.Items.Add(New VARS.clsMyList("02", "02"))
            cboCombo.Items.Add(New VARS.clsMyList("031", "031"))
            cboCombo.Items.Add(New VARS.clsMyList("032", "032"))
            cboCombo.Items.Add(New VARS.clsMyList("033", "033"))
            cboCombo.Items.Add(New VARS.clsMyList("041", "041"))
            cboCombo.Items.Add(New VARS.clsMyList("042", "042"))
            cboCombo.Items.Add(New VARS.clsMyList("043", "043"))
            cboCombo.Items.Add(New VARS.clsMyList("051", "051"))
            cboCombo.Items.Add(New VARS.clsMyList("052", "052"))
            cboCombo.Items.Add(New VARS.clsMyList("053", "053"))
            cboCombo.Items.Add(New VARS.clsMyList("054", "054"))
            cboCombo.Items.Add(New VARS.clsMyList("055", "055"))
            cboCombo.Items.Add(New VARS.clsMyList("061", "061"))
            cboCombo.Items.Add(New VARS.clsMyList("062", "062"))
            cboCombo.Items.Add(New VARS.clsMyList("063", "063"))
            cboCombo.Items.Add(New VARS.clsMyList("064", "064"))
            cboCombo.Items.Add(New VARS.clsMyList("070", "070"))
            cboCombo.Items.Add(New VARS.clsMyList("0502", "0502"))
            cboCombo.Items.Add(New VARS.clsMyList("0505", "0505"))
            cboCombo.Items.Add(New VARS.clsMyList("020", "020"))
            cboCombo.SelectedIndex = 0
        Catch ex As Exception
            fnErrorReports("fnsetcomboSchoolGrade", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the combo from SP_SELECT_Mobile2Div through fnSetAutoCombo.
    ''' </summary>
    Sub fnsetcomboMobile2Div(ByVal cboCombo As ComboBox)
        Call fnSetAutoCombo("SP_SELECT_Mobile2Div", cboCombo)
    End Sub
    Sub fnGetComboBookGroup(ByVal cboCombo As ComboBox, ByVal isAll As Boolean)
        ' Passes "모든 그룹" when isAll is True and an empty string otherwise, with True as the fourth
        ' argument.
        Call fnSetAutoCombo("SP_SELECT_Book_Group", cboCombo, CStr(IIf(isAll, "모든 그룹", "")), True)
    End Sub

    ''' <summary>
    ''' Two-argument form that forwards an empty string and False to the four-argument overload.
    ''' </summary>
    Private Sub fnSetAutoCombo(ByVal Proc As String, ByVal TargetCombo As ComboBox)
        Call fnSetAutoCombo(Proc, TargetCombo, "", False)
    End Sub

#End Region

End Module
