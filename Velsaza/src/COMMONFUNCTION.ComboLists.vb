' Fills WinForms combo boxes from SQL Server stored procedures, inline queries or fixed lists, and
' converts between codes and display text. The database loaders open a fresh connection from
' DBCONN.ConnectionString, read the rows with a SqlDataReader, optionally put a placeholder entry
' first, and close the connection in Finally even when the read fails. Most entries are clsMyList
' pairs of display text and value, but several loaders add raw column values or strings.
' SubjectAllList and the UpdateSubjectGroup/UpdateSubjectList pair depend on the exact placeholder
' texts used here, so those literals must stay in step. Errors go to ErrorReports or
' fnErrorReports instead of being rethrown.
Imports System.Data.SqlClient
Partial Module COMMONFUNCTION

#Region "Combo Box Controle"
    ' SELECT COMBO SET
    Private Sub fnSetAutoCombo(ByVal Proc As String, ByVal TargetCombo As ComboBox, _
                        ByVal AllText As String, ByVal isZero As Boolean)

        ' Each call gets its own connection, so nothing is shared between calls; the Finally block
        ' is what closes it.
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = Proc

            ' Clearing the parameters means the procedure named by Proc is always called with no
            ' arguments.
            With cmdCommand.Parameters
                .Clear()
            End With

            drMain = cmdCommand.ExecuteReader

            With TargetCombo
                .BeginUpdate()
                .Items.Clear()
                ' A non-empty AllText adds a placeholder first; its value is "0" when isZero is
                ' set and an empty string otherwise, so callers can tell it apart from real rows.
                If AllText.Length > 0 Then
                    .Items.Add(New clsMyList(AllText, IIf(isZero, "0", "")))
                End If
                If drMain.HasRows Then
                    While drMain.Read
                        ' Column 1 goes in the first (text) slot of clsMyList and column 0 in the
                        ' second, so the procedure must return the value column first and the
                        ' display column second.
                        .Items.Add(New clsMyList(drMain(1), drMain(0)))
                    End While
                End If
                .EndUpdate()
                drMain.Close()
            End With

        Catch ex As Exception
            fnErrorReports("MdCommonFunction::fnSetAutoCombo", ex, Proc)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try
        ' This runs after the Try block, so it applies even when the load failed. A combo left
        ' with no items is disabled; otherwise it is enabled and the first entry is selected.
        If TargetCombo.Items.Count > 0 Then
            TargetCombo.Enabled = True
            TargetCombo.SelectedIndex = 0
        Else
            TargetCombo.Enabled = False
        End If
        Exit Sub
    End Sub

    ' 게시판 말머리 설정
    Public Sub fnSetComboBoardHeader(ByVal cboCombo As ComboBox, ByVal isAll As Boolean)
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try

            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_SELECT_Aca_Board_Article_Header"
            drMain = cmdCommand.ExecuteReader

            With cboCombo
                .Items.Clear()
                ' The optional first entry carries the value 0, which is not expected to match any
                ' ArticleHeaderIdx.
                If isAll Then .Items.Add(New clsMyList("말머리 선택", 0))
                If drMain.HasRows Then
                    While drMain.Read
                        .Items.Add(New clsMyList(drMain("HeaderText"), drMain("ArticleHeaderIdx")))
                    End While
                End If
                drMain.Close()
                ' An empty list disables the combo, but this method never sets Enabled back to
                ' True, so a combo disabled by an earlier empty load stays disabled.
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                Else
                    .Enabled = False
                End If
            End With

        Catch ex As Exception
            ErrorReports("fnSetComboBoardHeader", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try
    End Sub

    ' 수강과목 리스트 설정
    Public Sub UpdateSubjectList(ByVal _combo As ComboBox, ByVal _top As Boolean)
        ' Passes the same text that UpdateSubjectGroup uses as its top entry. That text switches
        ' off group filtering in the overload below.
        UpdateSubjectList(_combo, _top, "수강그룹선택")
    End Sub
    Public Sub UpdateSubjectList(ByVal _combo As ComboBox, ByVal _top As Boolean, ByVal inGroup As String)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()


            ' Administrators get the unfiltered procedure. Other users get a procedure that takes
            ' LOGIN_USER_ID, so their list depends on who is logged in.
            If IS_ADMIN_USER Then
                cmdCommand.CommandType = CommandType.StoredProcedure
                cmdCommand.CommandText = "SP_GET_SUBJECT_LIST_A"
            Else
                cmdCommand.CommandType = CommandType.StoredProcedure
                cmdCommand.CommandText = "SP_GET_SUBJECT_LIST_B"

                With cmdCommand.Parameters
                    .Clear()
                    .Add("@UserID", SqlDbType.VarChar).Value = LOGIN_USER_ID
                End With
            End If
            drMain = cmdCommand.ExecuteReader

            With _combo
                .Items.Clear()
                .BeginUpdate()
                If _top Then
                    .Items.Add(New clsMyList("전체 수강 과목", ""))
                End If
                If drMain.HasRows Then
                    While drMain.Read()
                        ' A row is kept when inGroup is the no-filter sentinel or matches the
                        ' g_Name column exactly, so both procedures must return g_Name and Subject
                        ' columns. For example, with inGroup "A" a row with g_Name "B" is skipped.
                        If inGroup = "수강그룹선택" OrElse drMain("g_Name").ToString = inGroup Then
                            ' Rows with an empty subject are skipped. The subject name serves as
                            ' both text and value, so SubjectAllList can rebuild the list from
                            ' TextData.
                            If drMain("Subject").ToString.Length > 0 Then
                                .Items.Add(New clsMyList(drMain("Subject").ToString, drMain("Subject").ToString))
                            End If
                        End If
                    End While
                End If
                .EndUpdate()
                drMain.Close()

                ' Selection and enabling happen inside the Try, so after an exception the combo
                ' keeps whatever state it reached.
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
                If .Items.Count = 0 Then
                    .Enabled = False
                Else
                    .Enabled = True
                End If
            End With
        Catch ex As Exception
            ErrorReports("UpdateSubjectList", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of quoted subject names from the combo, such as
    ''' "'Math','O''Neil'" for the items Math and O'Neil. The "all subjects" entry is left out.
    ''' </summary>
    Public Function SubjectAllList(ByVal _combo As ComboBox) As String
        Dim softSubject As String = ""
        Try


            Dim itemData As VARS.clsMyList
            For Each tempItem As Object In _combo.Items
                ' Items are recognised as clsMyList by comparing the upper-cased runtime type
                ' name, in which the nested class appears after a plus sign. Any other item is
                ' handled through its ToString form.
                If tempItem.GetType().ToString().ToUpper = "VELSAZA.VARS+CLSMYLIST" Then
                    itemData = tempItem
                    If itemData.TextData <> "전체 수강 과목" Then
                        ' Single quotes inside a name are doubled, so a name like O'Neil becomes
                        ' 'O''Neil'.
                        softSubject = softSubject & "'" & itemData.TextData.Replace("'", "''") & "',"
                    End If
                ElseIf Not tempItem = "전체 수강 과목" Then
                    softSubject = softSubject & "'" & tempItem.ToString().Replace("'", "''") & "'" & ","
                End If
            Next

            ' Removes the comma left by the last item. An empty combo, or one holding only the
            ' "all" entry, yields "''" instead of an empty string.
            softSubject = softSubject.TrimEnd(",")
            If softSubject.Length = 0 Then
                softSubject = "''"
            End If
        Catch ex As Exception
            ' After any exception the partial list is discarded and the same "''" result as for an
            ' empty combo is returned.
            softSubject = "''"
            ErrorReports("SubjectAllList", ex.Message, ex.StackTrace)
        End Try
        Return softSubject
    End Function

    Public Sub UpdateSubjectGroup(ByVal cboComboBox As ComboBox, ByVal topTF As Boolean)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()

            ' No CommandType is set, so this runs as plain text. The items added are raw s_group
            ' values, not clsMyList pairs.
            cmdCommand.CommandText = "SELECT DISTINCT s_group FROM Subject "
            drMain = cmdCommand.ExecuteReader

            cboComboBox.Items.Clear()
            cboComboBox.BeginUpdate()
            If topTF Then
                ' This top entry is the sentinel that UpdateSubjectList treats as no group filter,
                ' so the two literals must stay identical.
                cboComboBox.Items.Add("수강그룹선택")
            End If
            If drMain.HasRows Then
                While drMain.Read
                    cboComboBox.Items.Add(drMain(0))
                End While
            Else
                ' With no rows the combo is disabled even though the top entry may still be
                ' present and selected. Nothing here re-enables it.
                cboComboBox.Enabled = False
            End If

            drMain.Close()
            cboComboBox.EndUpdate()

            If cboComboBox.Items.Count > 0 Then
                cboComboBox.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("UpdateSubjectGroup", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    Public Sub fnSetComboTeacher(ByVal _combo As ComboBox)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try

            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_GET_TEACHER_LIST"

            drMain = cmdCommand.ExecuteReader
            If drMain.HasRows Then
                While drMain.Read()
                    ' Items are not cleared first, so calling this twice on one combo appends the
                    ' teacher list again. The entries are raw first-column values.
                    _combo.Items.Add(drMain(0))
                End While

            Else
                _combo.Enabled = False
            End If

            drMain.Close()
            If _combo.Items.Count > 0 Then
                _combo.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("UpdateTeacherList", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Produces 31 entries with text "1일" through "31일" and values "1" through "31". Index 0 is day
    ''' 1.
    ''' </summary>
    Public Sub fnSetComboMonthlyPayDay(ByVal cboCombo As ComboBox)
        Dim i As Integer

        cboCombo.Items.Clear()
        For i = 1 To 31
            cboCombo.Items.Add(New clsMyList(CStr(i) & "일", CStr(i)))
        Next
        cboCombo.SelectedIndex = 0

    End Sub

    Public Sub fnSetComboUsers(ByVal TargetCombo As ComboBox, ByVal isAll As Boolean)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try

            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_SELECT_User_ForCombo"

            With cmdCommand.Parameters
                .Clear()
                ' The academy code scopes which users the procedure returns.
                .Add("@AdminCode", SqlDbType.VarChar).Value = VARS.ACADEMY_CODE
            End With

            drMain = cmdCommand.ExecuteReader

            With TargetCombo
                .BeginUpdate()
                .Items.Clear()
                If isAll Then
                    ' The "all users" entry carries an empty value so callers can tell it apart
                    ' from real user rows.
                    .Items.Add(New clsMyList("모든 사용자", ""))
                End If

                If drMain.HasRows Then
                    While drMain.Read
                        .Items.Add(New clsMyList(drMain(1), drMain(0)))
                    End While

                    ' The procedure may return a second result set with the same value and text
                    ' column layout. Its rows are appended after the first set's rows, but only
                    ' when the first set had rows, since this check sits inside HasRows.
                    If drMain.NextResult Then
                        While drMain.Read
                            .Items.Add(New clsMyList(drMain(1), drMain(0)))
                        End While
                    End If
                End If
                .EndUpdate()
                drMain.Close()
            End With

        Catch ex As Exception
            fnErrorReports("MdCommonFunction::fnSetComboUsers", ex)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

        ' As in fnSetAutoCombo, this runs after Try/Finally, so the combo is enabled or disabled
        ' according to whatever loaded before any error.
        If TargetCombo.Items.Count > 0 Then
            TargetCombo.SelectedIndex = 0
        End If
        If TargetCombo.Items.Count = 0 Then
            TargetCombo.Enabled = False
        Else
            TargetCombo.Enabled = True
        End If

        Exit Sub

    End Sub

    Public Sub fnSetComboMoneyInOutDiv(ByVal cboCombo As ComboBox, _
                        ByVal isIncome As Boolean, ByVal isAll As Boolean)
        '---------------------------------------
        ' 적요투자
        '---------------------------------------
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try

            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_GET_Imcome_AccountDiv"

            With cmdCommand.Parameters
                .Clear()
                ' The Boolean becomes 1 for income and 0 otherwise, the form the procedure's Int
                ' parameter expects.
                .Add("@IncomeTF", SqlDbType.Int).Value = IIf(isIncome, 1, 0)
            End With

            drMain = cmdCommand.ExecuteReader

            With cboCombo
                .Items.Clear()
                If isAll Then
                    .Items.Add(New clsMyList("적요선택", ""))
                End If
                If drMain.HasRows Then
                    While drMain.Read
                        ' AccountText is both text and value, so the selected value is the display
                        ' text itself. The placeholder's value is empty.
                        .Items.Add(New clsMyList(drMain("AccountText"), drMain("AccountText")))
                    End While
                End If
                drMain.Close()
                If cboCombo.Items.Count > 0 Then
                    .Enabled = True
                    .SelectedIndex = 0
                Else
                    .Enabled = False
                End If
            End With
        Catch ex As Exception
            ErrorReports("fnSetComboMoneyInOutDiv", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads a fixed list of member-status filters: five entries, plus a sixth when both
    ''' isShowStatusEnd and PERMIT_OVERMEMBER are true. Each value is the status string to filter
    ''' on, and the "all" entry's value is empty.
    ''' </summary>
    Public Sub fnSetComboMemberStatus(ByVal cboCombo As ComboBox, _
                            ByVal intSelectIndex As Integer, ByVal isShowStatusEnd As Boolean)
        Try
            With cboCombo
                .BeginUpdate()
                With .Items
                    .Clear()
                    .Add(New clsMyList("정상 수강생", "정상"))
                    .Add(New clsMyList("전체 수강생", ""))
                    .Add(New clsMyList("미납 수강생", "미납"))
                    .Add(New clsMyList("연기 수강생", "연기"))
                    .Add(New clsMyList("미등록 수강생", "미등록"))
                    If isShowStatusEnd AndAlso PERMIT_OVERMEMBER Then
                        .Add(New clsMyList("퇴원 수강생", "퇴교"))
                    End If

                End With
            End With
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION::fnSetComboMemberStatus", ex)
        Finally
            cboCombo.EndUpdate()
            ' This runs in Finally, outside the Catch, so intSelectIndex must be 0–4, or 0–5 when
            ' the sixth entry was added; any other value raises an error to the caller.
            cboCombo.SelectedIndex = intSelectIndex
        End Try
    End Sub

    Public Sub fnSetComboSubjectAddinfo(ByVal cboCombo As ComboBox, ByVal strSubject As String)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_GET_Subject_Addinfo_ForCombo"

            With cmdCommand.Parameters
                .Clear()
                ' The subject name is passed as the procedure's only parameter. The combo then
                ' holds raw first-column values rather than clsMyList pairs.
                .Add("@Subject", SqlDbType.VarChar).Value = strSubject
            End With

            drMain = cmdCommand.ExecuteReader

            cboCombo.BeginUpdate()
            cboCombo.Items.Clear()
            If drMain.HasRows Then
                While drMain.Read
                    cboCombo.Items.Add(drMain(0))
                End While
            End If
            drMain.Close()
            If cboCombo.Items.Count > 0 Then
                cboCombo.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("COMMONFUNCTION::fnSetComboSubjectAddinfo", ex.Message, ex.StackTrace)
        Finally
            ' EndUpdate is in Finally so the combo is redrawn even when the query fails. Enabled
            ' is never changed here.
            cboCombo.EndUpdate()
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    Public Sub UpdateClassList(ByVal _combo As ComboBox)
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try

            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_GET_CLASS_LIST"

            drMain = cmdCommand.ExecuteReader

            If drMain.HasRows Then
                While drMain.Read()
                    ' As with the teacher list, existing items are kept and rows are appended.
                    _combo.Items.Add(drMain(0))
                End While

            Else
                _combo.Enabled = False
            End If

            drMain.Close()
            If _combo.Items.Count > 0 Then
                _combo.SelectedIndex = 0
            Else
                ' A combo already disabled for having no rows is disabled here again. Neither path
                ' re-enables it.
                _combo.Enabled = False
            End If

        Catch ex As Exception
            ErrorReports("UpdateClassList", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    Public Sub fnSetComboYear(ByVal cboCombobox As ComboBox)
        Try
            Dim intYear As Integer
            cboCombobox.Items.Clear()
            ' The range runs from 2005 through next year, so for a current year Y there are Y −
            ' 2005 + 2 entries. Each entry uses the Integer year as both text and value.
            For intYear = 2005 To Now.Year + 1
                cboCombobox.Items.Add(New clsMyList(intYear, intYear))
            Next

            ' The selected index is whatever fnCodeToComboIndex returns for the current year.
            cboCombobox.SelectedIndex = fnCodeToComboIndex(cboCombobox, Now.Year)
        Catch ex As Exception
            ErrorReports("UpdateClassList", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub fnSetComboCopyString(ByVal cboSource As ComboBox, ByVal cboTarget As ComboBox)
        Try
            Dim itemData As String
            cboTarget.Items.Clear()
            ' Each source item passes through a String loop variable, so the target receives
            ' string items.
            For Each itemData In cboSource.Items
                cboTarget.Items.Add(itemData)
            Next

            ' The target copies the source's selected index, which is in range whenever every item
            ' was copied, because both lists then have the same count.
            cboTarget.SelectedIndex = cboSource.SelectedIndex

        Catch ex As Exception
            ErrorReports("fnSetComboCopy", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Sub UpdateLevelList(ByVal _combo As ComboBox)
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()
            cmdCommand.CommandType = CommandType.StoredProcedure
            cmdCommand.CommandText = "SP_GET_LEVEL_LIST"
            drMain = cmdCommand.ExecuteReader

            If drMain.HasRows Then
                While drMain.Read()
                    _combo.Items.Add(drMain(0))
                End While
            Else
                _combo.Enabled = False
            End If

            drMain.Close()
            If _combo.Items.Count > 0 Then
                _combo.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("UpdateComboList", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try
    End Sub

    Public Sub UpdateCreditList(ByVal _combo As ComboBox)
        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader

        Try
            conMain.Open()
            ' This is an inline text query. Card names are added as raw values without clearing
            ' existing items.
            cmdCommand.CommandText = "SELECT CardName FROM CreditCard "
            drMain = cmdCommand.ExecuteReader
            If drMain.HasRows Then
                While drMain.Read()
                    _combo.Items.Add(drMain(0))
                End While
            Else
                _combo.Enabled = False
            End If

            drMain.Close()
            If _combo.Items.Count > 0 Then
                _combo.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("UpdateComboList", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub


#End Region

#Region "Combo Box Set"

    Public Sub UpdateEndReason(ByVal cboComboBox As ComboBox)

        Dim conMain As New SqlConnection(DBCONN.ConnectionString)
        Dim cmdCommand As SqlCommand = conMain.CreateCommand
        Dim drMain As SqlDataReader
        Dim nAll As Short

        Try
            conMain.Open()
            cmdCommand.CommandType = CommandType.Text
            ' Distinct end reasons are read straight from the Member table as a text query.
            cmdCommand.CommandText = "SELECT DISTINCT endreason FROM Member "
            drMain = cmdCommand.ExecuteReader

            cboComboBox.BeginUpdate()
            cboComboBox.Items.Clear()

            ' The "all categories" entry is always added, so the count below is never zero and
            ' index 0 is always selected when no error occurs.
            cboComboBox.Items.Add(New clsMyList("전체 분류 보기", ""))

            nAll = 0
            If drMain.HasRows Then
                While drMain.Read
                    ' Removing spaces before checking the length skips blank and space-only
                    ' reasons. A null reason also converts to an empty string and is skipped.
                    If drMain("endreason").ToString.Replace(" ", "").Length > 0 Then
                        cboComboBox.Items.Add(New clsMyList(drMain("endreason"), drMain("endreason")))
                    End If
                End While
            End If
            cboComboBox.EndUpdate()
            drMain.Close()

            If cboComboBox.Items.Count > 0 Then
                cboComboBox.SelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorReports("UpdateEndReason", ex.Message, ex.StackTrace)
        Finally
            If conMain.State <> ConnectionState.Closed Then
                conMain.Close()
            End If
        End Try

    End Sub

    Public Sub fnSetComboLastSchool(ByVal cboComboBox As ComboBox)
        Try
            With cboComboBox
                .BeginUpdate()
                .Items.Clear()
                ' Only codes C, F and G are offered. Each text matches what fnGetTextLastSchool
                ' returns for the same code.
                .Items.Add(New clsMyList("고졸", "C"))
                .Items.Add(New clsMyList("대졸", "F"))
                .Items.Add(New clsMyList("대학원졸", "G"))
                .EndUpdate()
                ' Index 1 preselects the "F" entry, the middle one.
                .SelectedIndex = 1
            End With
        Catch ex As Exception
            ErrorReports("COMMONFUNCTION::fnSetComboUserLastSchool", ex.Message, ex.StackTrace)
        End Try
    End Sub

    Public Function fnGetTextLastSchool(ByVal strLastSchoolCode As String) As String
        fnGetTextLastSchool = ""
        Select Case strLastSchoolCode
            Case "A"
                fnGetTextLastSchool = "초졸"
            Case "B"
                fnGetTextLastSchool = "중재"
            Case "C"
                fnGetTextLastSchool = "고졸"
            Case "D"
                fnGetTextLastSchool = "대재"
            Case "E"
                fnGetTextLastSchool = "대졸(2년)"
            Case "F"
                fnGetTextLastSchool = "대졸"
            Case "G"
                fnGetTextLastSchool = "대학원졸"
            Case "H"
                fnGetTextLastSchool = "석사"
            Case "I"
                fnGetTextLastSchool = "박사"
        End Select
    End Function

    Public Sub fnSetComboDays(ByVal cboComboBox As ComboBox, ByVal isAll As Boolean)
        Try
            Dim inti As Integer
            With cboComboBox
                .BeginUpdate()
                .Items.Clear()
                If isAll Then
                    ' The optional "all days" entry has the string value "0". The day entries
                    ' below use the Integer loop value, so value types differ between the first
                    ' entry and the rest.
                    .Items.Add(New clsMyList("모든 일", "0"))
                End If

                For inti = 1 To 31
                    .Items.Add(New clsMyList(inti & "일", inti))
                Next
                .EndUpdate()
                .SelectedIndex = 0
            End With
        Catch ex As Exception
            ErrorReports("fnSetComboDays", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to fnSetAutoCombo. When isAll is set a placeholder with an empty value is added,
    ''' because isZero is False; otherwise the list holds only procedure rows.
    ''' </summary>
    Public Function fnSetComboCreditCard(ByVal cboCombo As ComboBox, _
                                ByVal isAll As Boolean)
        '------------------------------------------
        ' 신용카드 콤보박스에 신용카드 명칭 설정
        ' SP_GET_Credit_LIST가 아니라 SP_GET_CREDIT_LIST를 사용합니다.
        '------------------------------------------
        fnSetAutoCombo("SP_GET_CREDIT_LIST", cboCombo, IIf(isAll, "신용카드", ""), False)
    End Function

#End Region
End Module
