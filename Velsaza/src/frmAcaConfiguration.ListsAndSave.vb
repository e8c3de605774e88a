Imports System.Data.SqlClient

Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each instance gets its own connection and a command bound to it. Every database method in
    ''' the form opens and closes this one connection around its work and reuses the one command,
    ''' clearing its parameters first, so no two of them may run at the same time.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        strConn = New SqlConnection(DBCONN.ConnectionString)
        cmdSQL = strConn.CreateCommand
        ' The two discount buttons hold an index of their combo's items.
        If DISCOUNT_BUTTON_1 < cboDiscountButton1.Items.Count Then cboDiscountButton1.SelectedIndex = DISCOUNT_BUTTON_1
        If DISCOUNT_BUTTON_2 < cboDiscountButton2.Items.Count Then cboDiscountButton2.SelectedIndex = DISCOUNT_BUTTON_2
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " 목록 "
    ''' <summary>Runs a query on the form's connection and hands each row to fill.</summary>
    Private Sub FillList(ByVal lv As ListView, ByVal sql As String, ByVal isProc As Boolean, ByVal fill As Action(Of SqlDataReader))
        ' Every list refresh goes through here. The fill callback receives the shared reader dr on
        ' each row in turn and appends one ListViewItem, normally through AddRow. Errors are
        ' reported, not thrown, so after a failed load a caller carries on with whatever the list
        ' holds.
        Try
            strConn.Open()
            ' IIf returns Object, which converts back to CommandType here. isProc picks stored
            ' procedure for the class and income/expense lists and plain text for all the others.
            cmdSQL.CommandType = IIf(isProc, CommandType.StoredProcedure, CommandType.Text)
            cmdSQL.CommandText = sql
            cmdSQL.Parameters.Clear()
            ' The income/expense procedure is the only query here that takes parameters, and it
            ' always gets the fixed values 0 and -1. The name test must match the string
            ' UpdateMoneyInOutGrid passes, character for character.
            If sql = "SP_GET_Imcome_AccountDiv" Then
                cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = 0
                cmdSQL.Parameters.Add("@IncomeTF", SqlDbType.Int).Value = -1
            End If
            dr = cmdSQL.ExecuteReader()
            ' BeginUpdate stops the list from repainting for each added row until EndUpdate. Clear
            ' runs only after ExecuteReader succeeded, so a query that fails to execute leaves the
            ' previous rows on screen.
            lv.BeginUpdate()
            lv.Items.Clear()
            While dr.Read()
                fill(dr)
            End While
            lv.EndUpdate()
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' Resetting CommandType in Finally means later code that sets only CommandText runs it
            ' as text, even after a stored procedure call failed.
            cmdSQL.CommandType = CommandType.Text
            strConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds one row: cells(0) becomes the item text and each later cell a subitem, all through
    ''' ToString, so a database NULL (DBNull) shows as an empty cell. tag goes to Tag, where the
    ''' select, modify and remove handlers read the row key. The item is returned, though the row
    ''' builders here ignore it.
    ''' </summary>
    Private Function AddRow(ByVal lv As ListView, ByVal tag As Object, ByVal ParamArray cells() As Object) As ListViewItem
        Dim item As New ListViewItem(cells(0).ToString)
        For i As Integer = 1 To cells.Length - 1
            item.SubItems.Add(cells(i).ToString)
        Next
        item.Tag = tag
        lv.Items.Add(item)
        Return item
    End Function

    Private Sub UpdateTeacherGrid()
        ' ISNULL turns a missing islogin into 0 so the CBool in AddTeacherRow does not fail.
        ' Column 3 then gets "로그인" or "일반", and btnModify_Click and btnRemove_Click test
        ' SubItems(3) for "로그인", so those strings must stay in step.
        FillList(lvTeacher, "SELECT no, name, major, mobile, ISNULL(islogin, 0) islogin FROM Teacher ORDER BY name ", False, AddressOf AddTeacherRow)
    End Sub

    Private Sub AddTeacherRow(ByVal r As SqlDataReader)
        ' Teacher row layout: the name as item text, then major, mobile and login type. The
        ' Teacher no is kept only in Tag.
        AddRow(lvTeacher, r("no"), r("name"), r("major"), r("mobile"), IIf(CBool(r("islogin")), "로그인", "일반"))
    End Sub

    Private Sub UpdateClassGrid()
        FillList(lvClass, "SP_GET_CLASS_LIST", True, AddressOf AddClassRow)
    End Sub

    Private Sub AddClassRow(ByVal r As SqlDataReader)
        AddRow(lvClass, r("no"), r("Class"), r("ClassDetail"))
    End Sub

    Private Sub UpdateLevelGrid()
        FillList(lvLevel, "SELECT no, levelorder, levelname, BonusPointPayment, BonusPointLicense, LevelDetail FROM Level ORDER BY levelorder ", False, AddressOf AddLevelRow)
    End Sub

    Private Sub AddLevelRow(ByVal r As SqlDataReader)
        AddRow(lvLevel, r("no"), r("levelorder"), r("levelname"), r("BonusPointPayment"), r("BonusPointLicense"), r("LevelDetail"))
    End Sub

    ''' <summary>
    ''' Counts the subject1 to subject10 columns that hold text; NULL and empty both count as
    ''' missing because DBNull.ToString gives an empty string. For example, subject1 "국어" and
    ''' subject2 "수학" with the rest NULL give 2. The exam and school exam lists both use it,
    ''' matching the ten fields ExamSubjects builds.
    ''' </summary>
    Private Shared Function SubjectCount(ByVal r As SqlDataReader) As Integer
        Dim n As Integer = 0
        For i As Integer = 1 To 10
            If r("subject" & i).ToString.Length > 0 Then n += 1
        Next
        Return n
    End Function

    Private Sub UpdateExampleGrid()
        FillList(lvExample, "SELECT * FROM Example ORDER BY ExampleName ", False, AddressOf AddExampleRow)
    End Sub

    Private Sub AddExampleRow(ByVal r As SqlDataReader)
        ' The grade column joins ClassDiv and ClassNum with a space and trims the result. So "중등"
        ' and "2" show "중등 2", while "일반" with an empty ClassNum shows "일반" with no trailing
        ' space. The no key is repeated as the last column.
        AddRow(lvExample, r("no"), r("ExampleName"), (r("ClassDiv").ToString & " " & r("ClassNum").ToString).Trim, SubjectCount(r), r("no"))
    End Sub

    Private Sub UpdateExampleSchoolGrid()
        FillList(lvExampleSchool, "SELECT * FROM ExampleSchool ORDER BY ExampleName ", False, AddressOf AddExampleSchoolRow)
    End Sub

    Private Sub AddExampleSchoolRow(ByVal r As SqlDataReader)
        AddRow(lvExampleSchool, r("no"), r("ExampleName"), SubjectCount(r), r("no"))
    End Sub

    Private Sub UpdateCarGrid()
        FillList(lvCar, "SELECT no, car_div, car_num, point1, point2, point3, car_driver FROM Car ORDER BY car_div ", False, AddressOf AddCarRow)
    End Sub

    Private Sub AddCarRow(ByVal r As SqlDataReader)
        AddRow(lvCar, r("no"), r("car_div"), r("car_num"), r("point1"), r("point2"), r("point3"), r("car_driver"))
    End Sub

    Private Sub UpdateCreditGrid()
        Dim total As Integer = 0
        ' Card list layout: name, rate with "%", use count, an empty share column filled in below,
        ' then Idx in SubItems(4), which CardOrder reads for the swap partner.
        FillList(lvCard, "SELECT CardName, CardRate, UseCount, Idx FROM CreditCard ORDER BY OrderNumber, Idx ", False, AddressOf AddCardRow)
        ' The share needs the total over all cards, so it is worked out in a second pass after the
        ' list is loaded.
        For Each item As ListViewItem In lvCard.Items
            total += CInt(item.SubItems(2).Text)
        Next
        For Each item As ListViewItem In lvCard.Items
            ' Share = UseCount * 100 / total, rounded to one decimal: counts 3 and 1 give a total
            ' of 4 and show "75%" and "25%". IIf evaluates both branches, so the division runs
            ' even when total is 0; Math.Max keeps its divisor at least 1, and the result is then
            ' replaced by "0%".
            item.SubItems(3).Text = IIf(total = 0, "0%", Math.Round(CInt(item.SubItems(2).Text) * 100 / Math.Max(total, 1), 1) & "%")
        Next
        ' The reload replaces every item, so the card key that CardOrder passes as the card to
        ' move is cleared to 0.
        CreditIdx = 0
    End Sub

    Private Sub AddCardRow(ByVal r As SqlDataReader)
        AddRow(lvCard, r("Idx"), r("CardName"), r("CardRate") & "%", r("UseCount"), "", r("Idx"))
    End Sub

    Private Sub UpdateMoneyInOutGrid()
        FillList(lvInOutDiv, "SP_GET_Imcome_AccountDiv", True, AddressOf AddInOutDivRow)
        ' InOutIdx is the key the modify, remove and order buttons act on. Zeroing it after a
        ' reload makes the modify button ask for a selection until one is set again.
        InOutIdx = 0
    End Sub

    Private Sub AddInOutDivRow(ByVal r As SqlDataReader)
        ' The Tag is a clsMyList built from Idx twice; the order buttons cast Tag back and read
        ' TextData as the neighbour's key. IncomeTF True shows "수입" and False shows "지출".
        AddRow(lvInOutDiv, New clsMyList(r("Idx").ToString, r("Idx").ToString), IIf(CBool(r("IncomeTF")), "수입", "지출"), r("AccountText"))
    End Sub

    Private Sub UpdateDiscount()
        FillList(lvDiscount, "SELECT Idx, ProgramName, DiscountDiv, DiscountPrice, CutTF, PriceOnlyTF FROM DiscountProgram ORDER BY OrderNumber ", False, AddressOf AddDiscountRow)
    End Sub

    Private Sub AddDiscountRow(ByVal r As SqlDataReader)
        ' Discount layout: program name, the price grouped with no decimals followed by
        ' DiscountDiv, O/X for CutTF and PriceOnlyTF, then Idx in SubItems(4), which
        ' DiscountModify and the discount remove button read. With DiscountPrice 5000 and
        ' DiscountDiv "원", the second column reads "5,000원" where the culture groups digits with
        ' commas.
        AddRow(lvDiscount, r("Idx"), r("ProgramName"), FormatNumber(r("DiscountPrice"), 0) & r("DiscountDiv"), _
               IIf(CBool(r("CutTF")), "O", "X"), IIf(CBool(r("PriceOnlyTF")), "O", "X"), r("Idx"))
    End Sub

    ''' <summary>No goes in Tag and in the hidden SubItems(2) that the order buttons read.</summary>
    Private Sub UpdateSavedMessage()
        FillList(lvSavedMessage, "SELECT No, s_div, s_message FROM SavedMessage ORDER BY OrderNumber ", False, AddressOf AddSavedMessageRow)
        ' SelectedIdx is the key the saved-message modify and order buttons use. After a reload it
        ' stays 0 until the selection handler sets it again.
        SelectedIdx = 0
    End Sub

    Private Sub AddSavedMessageRow(ByVal r As SqlDataReader)
        ' s_div is the item text, the message is the first subitem and No is the second; Tag holds
        ' No as well, for the selection handler and the multi-row delete.
        AddRow(lvSavedMessage, r("No"), r("s_div"), r("s_message"), r("No"))
    End Sub

    Private Sub lvSavedMessage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvSavedMessage.SelectedIndexChanged
        ' The event also fires when the selection becomes empty. SelectedIdx is then set to 0 so
        ' no stale key survives.
        If lvSavedMessage.SelectedItems.Count = 0 Then SelectedIdx = 0 : Exit Sub
        SelectedIdx = CInt(lvSavedMessage.SelectedItems(0).Tag)
    End Sub

    Private Sub lvTimediv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTimediv.SelectedIndexChanged
        ' The time add, modify and remove buttons also call this directly with Nothing arguments
        ' to reload the current division's periods. With no division selected it returns at once
        ' and lvTime keeps its rows.
        If lvTimediv.SelectedItems.Count = 0 Then Exit Sub
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT no, timeorder, timestart, timeend FROM Timetable WHERE timediv=@timediv ORDER BY timeorder "
            cmdSQL.Parameters.Clear()
            ' The selected division's text is the filter value, so Timetable.timediv must match
            ' the list text exactly.
            cmdSQL.Parameters.Add("@timediv", SqlDbType.VarChar).Value = lvTimediv.SelectedItems(0).Text
            dr = cmdSQL.ExecuteReader()
            lvTime.BeginUpdate()
            lvTime.Items.Clear()
            While dr.Read()
                Dim ts As DateTime = dr("timestart"), te As DateTime = dr("timeend")
                ' timeorder is zero-based and shown one-based, so 0 displays "1교시". Layout: period
                ' label, start and end as HH:mm, no in SubItems(3) (which btnTimeModify_Click
                ' reads), then start and end again with seconds.
                AddRow(lvTime, dr("no"), (CInt(dr("timeorder")) + 1) & "교시", ts.ToString("HH:mm"), te.ToString("HH:mm"), dr("no"), ts.ToString("HH:mm:ss"), te.ToString("HH:mm:ss"))
            End While
            lvTime.EndUpdate()
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub
#End Region

#Region " 등록/수정/삭제 "
    ''' <summary>Deletes the row key of table after a confirmation; True when a row went.</summary>
    Private Function RemoveRow(ByVal lv As ListView, ByVal sWhat As String, ByVal sTable As String, ByVal sKey As String, ByVal key As Object) As Boolean
        ' Most callers pass 0 as the key when nothing is selected. This check returns before the
        ' key is used.
        If lv.SelectedItems.Count = 0 Then MsgBox("삭제할 " & sWhat & "을(를) 선택하세요.", vbExclamation) : Return False
        If MsgBox(sWhat & " 정보를 삭제하시겠습니까?", vbQuestion + vbYesNo) = vbNo Then Return False
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            ' Only the key value is a parameter; the table and column names are joined into the
            ' SQL text. Every caller here passes them as fixed literals.
            cmdSQL.CommandText = "DELETE FROM " & sTable & " WHERE " & sKey & "=@Idx "
            cmdSQL.Parameters.Clear()
            ' CInt of a non-numeric key throws into the Catch, which reports it and returns False,
            ' so the caller does not reload.
            cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = CInt(key)
            cmdSQL.ExecuteNonQuery()
            ' The work log names the first selected item's text. For lvInOutDiv that text is the
            ' 수입/지출 label, not the entry text.
            fnAddWorking(sWhat & " 삭제(" & lv.SelectedItems(0).Text & ")")
            ' The Finally block still closes the connection and restores the cursor after this
            ' Return.
            Return True
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return False
        Finally
            strConn.Close()
            Cursor = Cursors.Default
        End Try
    End Function

    Private Function SelectedKey(ByVal lv As ListView, ByVal sWhat As String) As Integer
        If lv.SelectedItems.Count = 0 Then
            MsgBox("수정할 " & sWhat & "을(를) 먼저 선택하세요.", vbExclamation)
            Return 0
        End If
        ' Callers treat 0 as "nothing to edit", so a row whose Tag is 0 cannot be modified through
        ' this path.
        Return CInt(lv.SelectedItems(0).Tag)
    End Function

    Private Function ShowEditor(ByVal frm As frmConfigItemAdd, ByVal idx As Integer) As Boolean
        ' Every add button passes 0 here, and the modify buttons pass the selected row's key. The
        ' result is True only when the dialog closes with OK, which is the callers' signal to
        ' reload.
        frm.Idx = idx
        Return frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK
    End Function

    Private Shared Function ExamSubjects() As String()
        Dim a As New List(Of String)
        For i As Integer = 1 To 10
            ' Each spec follows the same semicolon-separated pattern the editors below pass, one
            ' per subject column: i = 3 gives "subject3;과목 3;T;0". The ten names match the columns
            ' SubjectCount reads.
            a.Add("subject" & i & ";과목 " & i & ";T;0")
        Next
        Return a.ToArray
    End Function

    Private Function NewClassEditor() As frmConfigItemAdd
        ' The arguments are the label, the table, its key column, and then one spec per editable
        ' column. The table and key column match what the remove button for the same list passes
        ' to RemoveRow.
        Return New frmConfigItemAdd("강의실", "Class", "no", "Class;강의실;T;1", "ClassDetail;강의실 설명;T;0")
    End Function
    Private Function NewLevelEditor() As frmConfigItemAdd
        Return New frmConfigItemAdd("학생 등급", "Level", "no", "levelorder;단계;N;1", "levelname;학생 등급;T;1", "BonusPointPayment;수납 포인트;N;0", _
                                    "BonusPointLicense;자격증 포인트;N;0", "LevelDetail;등급 설명;T;0")
    End Function
    Private Function NewExampleEditor() As frmConfigItemAdd
        ' For a field with a fixed set of choices, the third part is "C:" followed by the choices
        ' separated by "|".
        Dim f As New List(Of String)(New String() {"ExampleName;시험명;T;1", "ClassDiv;학년구분;C:초등|중등|고등|일반;1", "ClassNum;학년;C:1|2|3|4|5|6;0"})
        f.AddRange(ExamSubjects())
        Return New frmConfigItemAdd("시험", "Example", "no", f.ToArray)
    End Function
    Private Function NewExampleSchoolEditor() As frmConfigItemAdd
        Dim f As New List(Of String)(New String() {"ExampleName;계열;T;1"})
        f.AddRange(ExamSubjects())
        Return New frmConfigItemAdd("내신 시험", "ExampleSchool", "no", f.ToArray)
    End Function
    Private Function NewCardEditor() As frmConfigItemAdd
        Dim frm As New frmConfigItemAdd("신용카드", "CreditCard", "Idx", "CardName;카드명;T;1", "CardRate;수수료(%);N;0")
        ' Only the card editor is given OrderColumn; CreditCard rows are listed by OrderNumber and
        ' reordered by CardOrder.
        frm.OrderColumn = "OrderNumber"
        Return frm
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frm As New frmTeacherAdd
        ' idx 0 opens the teacher dialog for a new record.
        frm.idx = 0
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateTeacherGrid()
    End Sub

    ''' <summary>A teacher made with a login account (구분 "로그인") is edited as that account.</summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        Dim idx As Integer = SelectedKey(lvTeacher, "선생님")
        If idx = 0 Then Exit Sub
        ' SelectedKey has already confirmed a selection, so SelectedItems(0) exists here.
        If lvTeacher.SelectedItems(0).SubItems(3).Text = "로그인" Then
            Dim frmUser As New frmUserAdd2
            frmUser.ActionCode = 1
            ' The login account is looked up by the teacher's name in Users. When no account
            ' matches, the empty id skips this branch and the teacher is edited with the plain
            ' teacher dialog below.
            frmUser.UserId = UserIdOfTeacher(lvTeacher.SelectedItems(0).Text)
            If frmUser.UserId.Length > 0 Then
                If frmUser.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateTeacherGrid()
                Exit Sub
            End If
        End If
        Dim frm As New frmTeacherAdd
        frm.idx = idx
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateTeacherGrid()
    End Sub

    Private Function UserIdOfTeacher(ByVal sName As String) As String
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.Text
            cmdSQL.CommandText = "SELECT id FROM Users WHERE name=@name "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@name", SqlDbType.VarChar).Value = sName
            ' ExecuteScalar returns Nothing when no row matches, which gives "". Otherwise the
            ' query runs a second time to fetch the id. With two users of the same name, the first
            ' row returned wins.
            Return CStr(IIf(cmdSQL.ExecuteScalar() Is Nothing, "", cmdSQL.ExecuteScalar()))
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
            Return ""
        Finally
            strConn.Close()
        End Try
    End Function

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Login teachers are refused here, before RemoveRow asks for confirmation, so they never
        ' reach the DELETE.
        If lvTeacher.SelectedItems.Count > 0 AndAlso lvTeacher.SelectedItems(0).SubItems(3).Text = "로그인" Then
            MsgBox("로그인 선생님은 사용자 관리에서 퇴직 처리하세요.", vbExclamation) : Exit Sub
        End If
        ' If() evaluates only the chosen branch, so Tag is read only when a row is selected. With
        ' no selection, 0 goes in and RemoveRow shows its own message.
        If RemoveRow(lvTeacher, "선생님", "Teacher", "no", If(lvTeacher.SelectedItems.Count > 0, lvTeacher.SelectedItems(0).Tag, 0)) Then UpdateTeacherGrid()
    End Sub

    Private Sub btnLoginUserAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginUserAdd.Click
        Dim frm As New frmUserAdd2
        ' ActionCode 0 is what this add path passes, while btnModify_Click passes 1 together with
        ' an existing UserId.
        frm.ActionCode = 0
        frm.TeacherDiv = 0
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateTeacherGrid()
    End Sub

    Private Sub btnClassAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassAdd.Click
        If ShowEditor(NewClassEditor(), 0) Then UpdateClassGrid()
    End Sub
    Private Sub btnClassModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassModify.Click
        Dim idx As Integer = SelectedKey(lvClass, "강의실")
        ' When nothing is selected, SelectedKey shows its own message and returns 0. AndAlso then
        ' keeps the editor from opening.
        If idx > 0 AndAlso ShowEditor(NewClassEditor(), idx) Then UpdateClassGrid()
    End Sub
    Private Sub btnClassRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassRemove.Click
        If RemoveRow(lvClass, "강의실", "Class", "no", If(lvClass.SelectedItems.Count > 0, lvClass.SelectedItems(0).Tag, 0)) Then UpdateClassGrid()
    End Sub

    Private Sub btnLevelAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelAdd.Click
        If ShowEditor(NewLevelEditor(), 0) Then UpdateLevelGrid()
    End Sub
    Private Sub btnLevelModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelModify.Click
        Dim idx As Integer = SelectedKey(lvLevel, "등급")
        If idx > 0 AndAlso ShowEditor(NewLevelEditor(), idx) Then UpdateLevelGrid()
    End Sub
    Private Sub btnLevelRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLevelRemove.Click
        If RemoveRow(lvLevel, "등급", "Level", "no", If(lvLevel.SelectedItems.Count > 0, lvLevel.SelectedItems(0).Tag, 0)) Then UpdateLevelGrid()
    End Sub

    Private Sub btnExampleAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleAdd.Click
        If ShowEditor(NewExampleEditor(), 0) Then UpdateExampleGrid()
    End Sub
    Private Sub btnExampleModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleModify.Click
        Dim idx As Integer = SelectedKey(lvExample, "시험")
        If idx > 0 AndAlso ShowEditor(NewExampleEditor(), idx) Then UpdateExampleGrid()
    End Sub
    Private Sub btnExampleRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleRemove.Click
        If RemoveRow(lvExample, "시험", "Example", "no", If(lvExample.SelectedItems.Count > 0, lvExample.SelectedItems(0).Tag, 0)) Then UpdateExampleGrid()
    End Sub

    Private Sub btnExampleSchoolAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleSchoolAdd.Click
        If ShowEditor(NewExampleSchoolEditor(), 0) Then UpdateExampleSchoolGrid()
    End Sub
    Private Sub btnExampleSchoolModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleSchoolModify.Click
        Dim idx As Integer = SelectedKey(lvExampleSchool, "내신 시험")
        If idx > 0 AndAlso ShowEditor(NewExampleSchoolEditor(), idx) Then UpdateExampleSchoolGrid()
    End Sub
    Private Sub btnExampleSchoolRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExampleSchoolRemove.Click
        If RemoveRow(lvExampleSchool, "내신 시험", "ExampleSchool", "no", If(lvExampleSchool.SelectedItems.Count > 0, lvExampleSchool.SelectedItems(0).Tag, 0)) Then UpdateExampleSchoolGrid()
    End Sub

    Private Sub btnCarAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarAdd.Click
        Dim frm As New frmCarAdd
        frm.Idx = 0
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateCarGrid()
    End Sub
    Private Sub btnCarModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarModify.Click
        Dim idx As Integer = SelectedKey(lvCar, "차량")
        If idx = 0 Then Exit Sub
        Dim frm As New frmCarAdd
        frm.Idx = idx
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateCarGrid()
    End Sub
    Private Sub btnCarRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarRemove.Click
        If RemoveRow(lvCar, "차량", "Car", "no", If(lvCar.SelectedItems.Count > 0, lvCar.SelectedItems(0).Tag, 0)) Then UpdateCarGrid()
    End Sub

    Private Sub btnTimeAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeAdd.Click
        Dim frm As New frmTimeAdd
        frm.idx = 0
        ' The new period's division is prefilled from the selected division, so the reload below
        ' shows the added row.
        If lvTimediv.SelectedItems.Count > 0 Then frm.cboTimediv.Text = lvTimediv.SelectedItems(0).Text
        ' Calling the selection handler directly re-queries the periods of the still-selected
        ' division.
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then lvTimediv_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub btnTimeModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeModify.Click
        Dim idx As Integer = SelectedKey(lvTime, "수업시간")
        If idx = 0 Then Exit Sub
        Dim frm As New frmTimeAdd
        ' SelectedKey reads Tag only to check for a selection. The key handed to the dialog is the
        ' no stored in SubItems(3), which holds the same value.
        frm.idx = CInt(lvTime.SelectedItems(0).SubItems(3).Text)
        If lvTimediv.SelectedItems.Count > 0 Then frm.cboTimediv.Text = lvTimediv.SelectedItems(0).Text
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then lvTimediv_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub btnTimeRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeRemove.Click
        ' After a delete, the period list is reloaded the same way as after add and modify.
        If RemoveRow(lvTime, "수업시간", "Timetable", "no", If(lvTime.SelectedItems.Count > 0, lvTime.SelectedItems(0).Tag, 0)) Then lvTimediv_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub btnCardAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardAdd.Click
        If ShowEditor(NewCardEditor(), 0) Then UpdateCreditGrid()
    End Sub
    Private Sub btnCardModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardModify.Click
        Dim idx As Integer = SelectedKey(lvCard, "카드")
        If idx > 0 AndAlso ShowEditor(NewCardEditor(), idx) Then UpdateCreditGrid()
    End Sub
    Private Sub btnCardRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardRemove.Click
        If RemoveRow(lvCard, "카드", "CreditCard", "Idx", If(lvCard.SelectedItems.Count > 0, lvCard.SelectedItems(0).Tag, 0)) Then UpdateCreditGrid()
    End Sub
    Private Sub btnCardOrderUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardOrderUp.Click
        CardOrder(-1)
    End Sub
    Private Sub btnCardOrderDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCardOrderDown.Click
        CardOrder(1)
    End Sub
    Private Sub CardOrder(ByVal iStep As Integer)
        If lvCard.SelectedItems.Count = 0 Then MsgBox("순서를 변경할 카드를 선택하여 주세요.", vbExclamation) : Exit Sub
        ' iStep is -1 for up and +1 for down, so i is the index of the neighbour to swap with.
        Dim i As Integer = lvCard.SelectedItems(0).Index + iStep
        ' Moving past either end does nothing: the first card moving up gives i = -1, and the last
        ' card moving down gives i = Count.
        If i < 0 Or i >= lvCard.Items.Count Then Exit Sub
        ' (CreditIdx) passes a copy of the field. The neighbour's key comes from SubItems(4),
        ' where AddCardRow puts Idx.
        If fnOrderUpAndDown("CreditCard", "Idx", "OrderNumber", (CreditIdx), CInt(lvCard.Items(i).SubItems(4).Text)) Then
            UpdateCreditGrid()
            ' After the swap, the moved card sits at the neighbour's old position. Selecting index
            ' i keeps it highlighted for repeated clicks.
            lvCard.Items(i).Selected = True
        End If
    End Sub

    Private Sub btnInOutOrderUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOutOrderUp.Click
        If lvInOutDiv.SelectedItems.Count = 0 Then MsgBox("순서를 변경할 적요를 선택하여 주세요.", vbExclamation) : Exit Sub
        ' The first entry has no partner above, so it stays in place and no message appears.
        If lvInOutDiv.SelectedItems(0).Index > 0 Then
            Dim SwapIdx As Integer = CType(lvInOutDiv.Items(lvInOutDiv.SelectedItems(0).Index - 1).Tag, VARS.clsMyList).TextData
            If fnOrderUpAndDown("Income_AccountDiv", "Idx", "OrderNumber", (InOutIdx), SwapIdx) Then
                Call UpdateMoneyInOutGrid()
            End If
        End If
    End Sub
    Private Sub btnInOutDivAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOutDivAdd.Click
        Dim frm As New frmMoneyInOutDivAdd()
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateMoneyInOutGrid()
    End Sub
    ''' <summary>
    ''' Also bound to the list's double-click. Both act on InOutIdx rather than on the list's
    ''' selection, so 0 means no entry is known and the user is asked to pick one.
    ''' </summary>
    Private Sub btnInOutDivModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOutDivModify.Click, lvInOutDiv.DoubleClick
        If InOutIdx = 0 Then MsgBox("수정할 적요를 선택하세요.", vbExclamation) : Exit Sub
        ' The key goes to the dialog's constructor; the add button uses the parameterless
        ' constructor.
        Dim frm As New frmMoneyInOutDivAdd(InOutIdx)
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then UpdateMoneyInOutGrid()
    End Sub
    Private Sub btnInOutDivRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInOutDivRemove.Click
        ' The key deleted is InOutIdx, not the selected row's Tag, while RemoveRow still requires
        ' a selected row first.
        If RemoveRow(lvInOutDiv, "적요", "Income_AccountDiv", "Idx", InOutIdx) Then UpdateMoneyInOutGrid()
    End Sub
#End Region

#Region " 포인트, 발신번호, 출력물, 편리기능 "
    Private Sub chkEpScore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkEpScore100.CheckedChanged, chkEpScore90.CheckedChanged, chkEpScore80.CheckedChanged, chkEpScore70.CheckedChanged, chkEpScore60.CheckedChanged, chkEPisScore.CheckedChanged
        ' The five score rows are paired by position, from 100 down to 60, so the two arrays must
        ' keep the same order.
        Dim chks() As CheckBox = {chkEpScore100, chkEpScore90, chkEpScore80, chkEpScore70, chkEpScore60}
        Dim txts() As TextBox = {txtEpScore100, txtEpScore90, txtEpScore80, txtEpScore70, txtEpScore60}
        ' Points regardless of the score use the 100-point row only.
        For i As Integer = 0 To chks.Length - 1
            ' When chkEPisScore is checked, only the 100 row stays usable. Each text box is
            ' enabled only when its checkbox is both enabled and checked: with chkEPisScore and
            ' chkEpScore90 both checked, the 90 box is disabled because its checkbox is.
            chks(i).Enabled = Not chkEPisScore.Checked OrElse chks(i) Is chkEpScore100
            txts(i).Enabled = chks(i).Enabled And chks(i).Checked
        Next
    End Sub

    Private Sub chkEpPay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles chkEpPay0.CheckedChanged, chkEpPayBook.CheckedChanged, chkEpPayTool.CheckedChanged, chkEpPayExam.CheckedChanged, chkEpPayEtc.CheckedChanged
        ' Each payment category's point box, card point box and combo follow that category's
        ' checkbox.
        txtEPPay0.Enabled = chkEpPay0.Checked : txtEPPay0Card.Enabled = chkEpPay0.Checked : cboEPPay0.Enabled = chkEpPay0.Checked
        txtEPPayBook.Enabled = chkEpPayBook.Checked : txtEPPayBookCard.Enabled = chkEpPayBook.Checked : cboEPPayBook.Enabled = chkEpPayBook.Checked
        txtEPPayTool.Enabled = chkEpPayTool.Checked : txtEPPayToolCard.Enabled = chkEpPayTool.Checked : cboEPPayTool.Enabled = chkEpPayTool.Checked
        txtEPPayExam.Enabled = chkEpPayExam.Checked : txtEPPayExamCard.Enabled = chkEpPayExam.Checked : cboEPPayExam.Enabled = chkEpPayExam.Checked
        txtEPPayEtc.Enabled = chkEpPayEtc.Checked : txtEPPayEtcCard.Enabled = chkEpPayEtc.Checked : cboEPPayEtc.Enabled = chkEpPayEtc.Checked
    End Sub

    Private Sub btnSetIP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetIP1.Click
        ' Picks the first IPv4 address of this machine that is not loopback, in the order DNS
        ' returns them. If there is none, the loopback address below is used.
        For Each ip As Net.IPAddress In Net.Dns.GetHostAddresses(Net.Dns.GetHostName())
            If ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(ip) Then
                txtCIDServerIP.Text = ip.ToString : Exit Sub
            End If
        Next
        txtCIDServerIP.Text = "127.0.0.1"
    End Sub

    Private Sub btnSetIP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetIP2.Click
        txtCIDServerIP.Text = "127.0.0.1"
    End Sub

    Private Sub cboPrintReceiptDiv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrintReceiptDiv.SelectedIndexChanged
        ' Only the extended receipt has detail settings.
        btnReceiptDetail.Enabled = (cboPrintReceiptDiv.SelectedIndex = 0)
    End Sub

    Private Sub btnReceiptDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptDetail.Click
        Dim f As New frmPrintDetailConfig()
        f.ShowDialog(Me)
    End Sub

    Private Function PickImage() As Image
        ' Nothing is returned on cancel and on an unreadable file, and the caller then leaves the
        ' picture unchanged.
        If OpenFileDialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return Nothing
        Try
            ' The file is read fully into memory and decoded from there, so no handle on it stays
            ' open and SaveImage can later overwrite the same path.
            Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog.FileName)))
        Catch ex As Exception
            MsgBox("이미지 파일을 읽을 수 없습니다.", MsgBoxStyle.Exclamation)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' One handler serves all four browse buttons; the sender decides which picture box gets the
    ''' image.
    ''' </summary>
    Private Sub btnLogoFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogoFile.Click, btnDojangFile.Click, btnLogoFileS.Click, btnLogoFileL.Click
        Dim img As Image = PickImage()
        If img Is Nothing Then Exit Sub
        If sender Is btnLogoFile Then picReceiptLogo.Image = img
        If sender Is btnDojangFile Then picReceiptDojang.Image = img
        If sender Is btnLogoFileS Then picLogoS.Image = img
        If sender Is btnLogoFileL Then picLogoL.Image = img
    End Sub

    ''' <summary>
    ''' Clearing a picture takes effect on save, when SaveImage deletes the matching file.
    ''' </summary>
    Private Sub btnRemoveLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveLogo.Click, btnRemoveDojang.Click, btnRemoveLogoS.Click, btnRemoveLogoL.Click
        If sender Is btnRemoveLogo Then picReceiptLogo.Image = Nothing
        If sender Is btnRemoveDojang Then picReceiptDojang.Image = Nothing
        If sender Is btnRemoveLogoS Then picLogoS.Image = Nothing
        If sender Is btnRemoveLogoL Then picLogoL.Image = Nothing
    End Sub

    Private Sub btnBackgroundFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackgroundFind.Click
        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txtBackgroundDiv.Text = OpenFileDialog.FileName
    End Sub

    Private Sub btnChangePwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangePwd.Click
        Dim frm As New frmChangePassword
        frm.ShowDialog(Me)
    End Sub

    Private Sub btnMobileAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMobileAuth.Click
        ' The dialog gets its own new connection, not the form's shared one.
        Dim frm As New frmMobileAuth(New SqlConnection(DBCONN.ConnectionString), Application.ProductName)
        If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txtMobile.Text = frm.fnGetMobile()
    End Sub

    Private Sub btnSearchZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchZip.Click
        ' Using disposes both the dialog and its connection when the search ends, whether or not
        ' an address was picked.
        Using conZip As New SqlConnection(DBCONN.ConnectionString), frm As New frmZip(conZip, Application.ProductName, "", txtZip.Text)
            If frm.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                txtZip.Text = frm.fnGetZip
                txtAddress1.Text = frm.fnGetAddress
                ' Focus moves to the detail address line, the part the search does not fill in.
                txtAddress2.Focus()
            End If
        End Using
    End Sub
#End Region

#Region " 저장 "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The academy name is required only from an admin, the only user whose academy info is
        ' saved below.
        If IS_ADMIN_USER AndAlso txtacademy_name.Text.Trim.Length = 0 Then
            MsgBox("학원명을 입력하세요.", MsgBoxStyle.Exclamation)
            lvConfig.Items(0).Selected = True : txtacademy_name.Focus() : Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            ' SaveAcademyInfo has no Catch, so a database failure there skips SaveOptions, the
            ' work log and DialogResult. The error is reported and the form stays open with the
            ' user's edits.
            If IS_ADMIN_USER Then SaveAcademyInfo()
            SaveOptions()
            fnAddWorking("환경 설정 저장")
            ' For a form shown with ShowDialog, setting DialogResult closes it and hands OK back
            ' to the caller.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>The academy, company, pay-master and report settings (Velsaza..SP_SET_ACA_INFO_NEW).</summary>
    Private Sub SaveAcademyInfo()
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "Velsaza..SP_SET_ACA_INFO_NEW"
            With cmdSQL.Parameters
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                .Add("@Name", SqlDbType.VarChar).Value = txtName.Text
                .Add("@Email", SqlDbType.VarChar).Value = txtMail.Text
                .Add("@Mobile", SqlDbType.VarChar).Value = txtMobile.Text
                .Add("@AcaName", SqlDbType.VarChar).Value = txtacademy_name.Text
                .Add("@AcaPDName", SqlDbType.VarChar).Value = txtPDName.Text
                ' Phone numbers are stored as the three parts joined by "-": "02", "1234" and
                ' "5678" give "02-1234-5678". Empty parts still keep the hyphens, giving "--".
                .Add("@Tel", SqlDbType.VarChar).Value = cboTel1.Text & "-" & txtTel2.Text & "-" & txtTel3.Text
                .Add("@Fax", SqlDbType.VarChar).Value = cboFax1.Text & "-" & txtFax2.Text & "-" & txtFax3.Text
                .Add("@Zip", SqlDbType.VarChar).Value = txtZip.Text
                .Add("@Address1", SqlDbType.VarChar).Value = txtAddress1.Text
                .Add("@Address2", SqlDbType.VarChar).Value = txtAddress2.Text
                .Add("@Homepage", SqlDbType.VarChar).Value = txtHomepage.Text
                .Add("@CompanyTitle", SqlDbType.VarChar).Value = txtCompanyTitle.Text
                .Add("@CompanyName", SqlDbType.VarChar).Value = txtCompanyName.Text
                .Add("@CompanyNum", SqlDbType.VarChar).Value = txtCompanyNum.Text
                .Add("@CompanyCondition", SqlDbType.VarChar).Value = txtCompanyCondition.Text
                .Add("@CompanyItem", SqlDbType.VarChar).Value = txtCompanyItem.Text
                .Add("@CompanyAddress", SqlDbType.VarChar).Value = txtCompanyAddress.Text
                .Add("@PayMasterName", SqlDbType.VarChar).Value = txtPayName.Text
                .Add("@PayMasterEmail", SqlDbType.VarChar).Value = txtPayEmail.Text
                .Add("@PayMasterMobile", SqlDbType.VarChar).Value = cboPayMobile1.Text & "-" & txtPayMobile2.Text & "-" & txtPayMobile3.Text
                .Add("@AdminReport", SqlDbType.Bit).Value = chkAdminReport.Checked
                .Add("@AdminSmsReport", SqlDbType.Bit).Value = chkAdminSmsReport.Checked
                ' SelectedIndex is -1 when nothing is chosen; Math.Max sends 0 in that case.
                .Add("@PrintReceiptDiv", SqlDbType.Int).Value = Math.Max(cboPrintReceiptDiv.SelectedIndex, 0)
                ' Stored as a bit: True when rdoReceiptName1 is the chosen option, False
                ' otherwise.
                .Add("@ReceiptName", SqlDbType.Bit).Value = rdoReceiptName1.Checked
                .Add("@TextMent", SqlDbType.VarChar).Value = txtPrintMent.Text
                ' An unchecked extra title is saved as empty, and ETC_TITLE1 to ETC_TITLE3 below
                ' get the same values.
                .Add("@EtcTitle1", SqlDbType.VarChar).Value = IIf(chkEtc1.Checked, txtEtcTitle1.Text, "")
                .Add("@EtcTitle2", SqlDbType.VarChar).Value = IIf(chkEtc2.Checked, txtEtcTitle2.Text, "")
                .Add("@EtcTitle3", SqlDbType.VarChar).Value = IIf(chkEtc3.Checked, txtEtcTitle3.Text, "")
                .Add("@OnlineCommTF", SqlDbType.Bit).Value = chkOnlineCommTF.Checked
                .Add("@UseNoticeTF", SqlDbType.Bit).Value = chkUseNoticeTF.Checked
                .Add("@UseEventTF", SqlDbType.Bit).Value = chkUseEventTF.Checked
                .Add("@UseBoardTF", SqlDbType.Bit).Value = chkUseBoardTF.Checked
                .Add("@UseAttendTF", SqlDbType.Bit).Value = chkUseAttendTF.Checked
                .Add("@UseScoreTF", SqlDbType.Bit).Value = chkUseScoreTF.Checked
                .Add("@UseSupLessonTF", SqlDbType.Bit).Value = chkUseSupLessonTF.Checked
                .Add("@UseHomeworkTF", SqlDbType.Bit).Value = chkUseHomeworkTF.Checked
                .Add("@UseCounselTF", SqlDbType.Bit).Value = chkUseCounselTF.Checked
                .Add("@UsePointTF", SqlDbType.Bit).Value = chkUsePointTF.Checked
                .Add("@UseProgressTF", SqlDbType.Bit).Value = chkUseProgressTF.Checked
            End With
            cmdSQL.ExecuteNonQuery()
            ' The session globals change only after ExecuteNonQuery succeeded, so a failed save
            ' leaves them as they were.
            ACADEMY_NAME = txtacademy_name.Text
            ETC_TITLE1 = IIf(chkEtc1.Checked, txtEtcTitle1.Text, "") : ETC_TITLE2 = IIf(chkEtc2.Checked, txtEtcTitle2.Text, "") : ETC_TITLE3 = IIf(chkEtc3.Checked, txtEtcTitle3.Text, "")
            ONLINE_COMM_TF = chkOnlineCommTF.Checked
        Finally
            cmdSQL.CommandType = CommandType.Text
            strConn.Close()
        End Try
    End Sub

    ''' <summary>The program options: VARS for this session, the registry keys MAIN reads at start.</summary>
    Private Sub SaveOptions()
        ' Most options are written twice: to the VARS global for the running session and to the
        ' registry key rk under the name on the line. Auto start, auto login and the three member
        ' options further down go only to the registry.
        IS_START_LAST = chkStartLast.Checked : rk.SetValue("StartLast", IS_START_LAST)
        IS_START_MEMBER = chkStartMemberInfo.Checked : rk.SetValue("StartMember", IS_START_MEMBER)
        IS_START_OVERCOME = chkStartOvercomeList.Checked : rk.SetValue("StartOvercome", IS_START_OVERCOME)
        IS_START_TABLE = chkStartMemberTable.Checked : rk.SetValue("StartMemberTable", IS_START_TABLE)
        IS_START_JOBLOG = chkStartJobLog.Checked : rk.SetValue("StartJobLog", IS_START_JOBLOG)
        IS_START_SCHEDULE = chkStartSchedule.Checked : rk.SetValue("StartSchedule", IS_START_SCHEDULE)
        IS_START_BOARD = chkStartBoard.Checked : rk.SetValue("StartBoard", IS_START_BOARD)
        rk.SetValue("IS_AUTO_START", chkAutoStart.Checked)
        rk.SetValue("IS_AUTO_LOGIN", chkAutoLogin.Checked)

        IS_AUTO_SMS_PC = chkIsAutoSmsPC.Checked : rk.SetValue("AutoSmsPc", IS_AUTO_SMS_PC)
        IS_AUTO_SMS_EFFECT = chkAutoSmsEffect.Checked : rk.SetValue("AutoSmsEffect", IS_AUTO_SMS_EFFECT)
        IS_BACKGROUND_VIEW = chkIsBackground.Checked : rk.SetValue("UseBackground", IS_BACKGROUND_VIEW)
        ' Index 0 of the background combo means no file, which is stored as an empty name.
        BACKGROUND_FILENAME = IIf(cboBackgroundDiv.SelectedIndex = 0, "", txtBackgroundDiv.Text)
        rk.SetValue("UseBackgroundFile", BACKGROUND_FILENAME)
        IS_MEMBERSUM_HIDDEN = chkIsMemberSumHidden.Checked : rk.SetValue("MemberSumHidden", IS_MEMBERSUM_HIDDEN)

        IS_CID = Math.Max(cboIsCID.SelectedIndex, 0) : rk.SetValue("IS_CID", IS_CID)
        SERVER_IP = txtCIDServerIP.Text : rk.SetValue("SERVER_IP", SERVER_IP)
        AUTO_SERVER_IP_TF = chkAutoServerIpTF.Checked : rk.SetValue("AUTO_SERVER_IP_TF", AUTO_SERVER_IP_TF)
        NEW_CALL_STUDENT = (cboCallStudent.SelectedIndex = 0) : rk.SetValue("CALL_STUDENT", NEW_CALL_STUDENT)
        NEW_CALL_UNKNOWN = (cboCallUnknown.SelectedIndex = 0) : rk.SetValue("CALL_UNKNOWN", NEW_CALL_UNKNOWN)
        NEW_CALL_ADD = Math.Max(cboCallAdd.SelectedIndex, 0) : rk.SetValue("CALL_ADD", NEW_CALL_ADD)
        NEW_ATT_STUDENT = Math.Max(cboATTStudent.SelectedIndex, 0) : rk.SetValue("ATT_STUDENT", NEW_ATT_STUDENT)

        ' SelectedIndex is stored as it is, so -1 can reach the registry, and the constructor
        ' applies only values below the item count. The registry names of these two and the two
        ' receipt options end with a space, and any reader must use the same names.
        DISCOUNT_BUTTON_1 = cboDiscountButton1.SelectedIndex : rk.SetValue("DISCOUNT_BUTTON_1 ", DISCOUNT_BUTTON_1)
        DISCOUNT_BUTTON_2 = cboDiscountButton2.SelectedIndex : rk.SetValue("DISCOUNT_BUTTON_2 ", DISCOUNT_BUTTON_2)

        IS_LOCK_WINDOW = chkLockWindow.Checked : rk.SetValue("LockWindow", IS_LOCK_WINDOW)
        IS_AUTO_LOGOUT = chkAutoLogout.Checked : rk.SetValue("AutoLogout", IS_AUTO_LOGOUT)
        ' Val reads the leading number of the text, so "10" and "10분" both give 10, and text that
        ' does not start with a digit gives 0.
        LOCK_LIMIT_MINUTES = Val(cboLockMinutes.Text) : rk.SetValue("LockMinutes", LOCK_LIMIT_MINUTES)
        ETC_PHOTO_VIEW = Math.Max(cboPhotoView.SelectedIndex, 0) : rk.SetValue("PhotoView", ETC_PHOTO_VIEW)
        PRINT_RECEIPT_DIV1 = chkPrintReceiptDiv1.Checked : rk.SetValue("PRINT_RECEIPT_DIV1 ", PRINT_RECEIPT_DIV1)
        PRINT_RECEIPT_DIV2 = chkPrintReceiptDiv2.Checked : rk.SetValue("PRINT_RECEIPT_DIV2 ", PRINT_RECEIPT_DIV2)

        rk.SetValue("DetailRegister", rdoMemberSimple.Checked)
        rk.SetValue("RegfnfnAddWorking", chkRegfnfnAddWorking.Checked)
        ' Stores 0 when automatic removal is off, otherwise the combo index plus one, so the third
        ' choice stores 3.
        rk.SetValue("AutoMemberRemove", IIf(chkAutoMemberRemove.Checked, cboAutoMemberRemove.SelectedIndex + 1, 0))

        ' The other options: this session's globals, the registry keys and images LoadOptions reads at start.
        ETC_JUMIN_VIEW = chkIsJuminView.Checked : rk.SetValue("JuminView", ETC_JUMIN_VIEW)
        ' Same scheme: 0 for the first radio option, otherwise the payment-day index plus one, so
        ' a stored 0 never means the first day choice.
        ETC_PAYMENT_MONTHDIV = IIf(rdoPaymentDiv1.Checked, 0, cboPaymentDay.SelectedIndex + 1) : rk.SetValue("PaymentMonthDiv", ETC_PAYMENT_MONTHDIV)
        CHECK_PWD_STATIC = chkCheckPwdStatic.Checked : rk.SetValue("CheckPwdStatic", CHECK_PWD_STATIC)
        CHECK_PWD_TOOL = chkCheckPwdTool.Checked : rk.SetValue("CheckPwdTool", CHECK_PWD_TOOL)
        IS_SCORE = chkEPisScore.Checked : rk.SetValue("IsScore", IS_SCORE)
        ' The score and pay point settings are kept as globals first. Each group then goes into
        ' one comma-joined registry value below.
        IS_SCORE_100 = chkEpScore100.Checked : POINT_SCORE_100 = Val(txtEpScore100.Text)
        IS_SCORE_90 = chkEpScore90.Checked : POINT_SCORE_90 = Val(txtEpScore90.Text)
        IS_SCORE_80 = chkEpScore80.Checked : POINT_SCORE_80 = Val(txtEpScore80.Text)
        IS_SCORE_70 = chkEpScore70.Checked : POINT_SCORE_70 = Val(txtEpScore70.Text)
        IS_SCORE_60 = chkEpScore60.Checked : POINT_SCORE_60 = Val(txtEpScore60.Text)
        IS_PAY = chkEpPay0.Checked : POINT_PAY = Val(txtEPPay0.Text) : POINT_PAY_CARD = Val(txtEPPay0Card.Text) : PERCENT_PAY = (cboEPPay0.SelectedIndex = 1)
        IS_PAY_BOOK = chkEpPayBook.Checked : POINT_PAY_BOOK = Val(txtEPPayBook.Text) : POINT_PAY_BOOK_CARD = Val(txtEPPayBookCard.Text) : PERCENT_PAY_BOOK = (cboEPPayBook.SelectedIndex = 1)
        IS_PAY_TOOL = chkEpPayTool.Checked : POINT_PAY_TOOL = Val(txtEPPayTool.Text) : POINT_PAY_TOOL_CARD = Val(txtEPPayToolCard.Text) : PERCENT_PAY_TOOL = (cboEPPayTool.SelectedIndex = 1)
        IS_PAY_EXAM = chkEpPayExam.Checked : POINT_PAY_EXAM = Val(txtEPPayExam.Text) : POINT_PAY_EXAM_CARD = Val(txtEPPayExamCard.Text) : PERCENT_PAY_EXAM = (cboEPPayExam.SelectedIndex = 1)
        IS_PAY_ETC = chkEpPayEtc.Checked : POINT_PAY_ETC = Val(txtEPPayEtc.Text) : POINT_PAY_ETC_CARD = Val(txtEPPayEtcCard.Text) : PERCENT_PAY_ETC = (cboEPPayEtc.SelectedIndex = 1)
        ' Ten values in pairs of flag and points, from 100 down to 60, for example
        ' "True,300,False,0" and so on. Booleans join as "True"/"False", which CBool reads back,
        ' and LoadOptions accepts the value only with exactly ten parts.
        rk.SetValue("EduPointScore", String.Join(",", New Object() {IS_SCORE_100, POINT_SCORE_100, IS_SCORE_90, POINT_SCORE_90, IS_SCORE_80, POINT_SCORE_80, IS_SCORE_70, POINT_SCORE_70, IS_SCORE_60, POINT_SCORE_60}))
        ' Twenty values, four per category in the order flag, points, card points, percent flag,
        ' for base, book, tool, exam and other. LoadOptions reads them back by position and
        ' requires exactly twenty.
        rk.SetValue("EduPointPay", String.Join(",", New Object() {IS_PAY, POINT_PAY, POINT_PAY_CARD, PERCENT_PAY, IS_PAY_BOOK, POINT_PAY_BOOK, POINT_PAY_BOOK_CARD, PERCENT_PAY_BOOK, _
            IS_PAY_TOOL, POINT_PAY_TOOL, POINT_PAY_TOOL_CARD, PERCENT_PAY_TOOL, IS_PAY_EXAM, POINT_PAY_EXAM, POINT_PAY_EXAM_CARD, PERCENT_PAY_EXAM, IS_PAY_ETC, POINT_PAY_ETC, POINT_PAY_ETC_CARD, PERCENT_PAY_ETC}))
        ' Every save rewrites all four images and deletes the file of any picture that is now
        ' empty.
        PRINT_LOGO_S = picLogoS.Image : SaveImage(PRINT_LOGO_S, "LogoS.jpg")
        PRINT_LOGO_L = picLogoL.Image : SaveImage(PRINT_LOGO_L, "LogoL.jpg")
        PRINT_RECEIPT_LOGO_IMAGE = picReceiptLogo.Image : SaveImage(PRINT_RECEIPT_LOGO_IMAGE, "ReceiptLogo.jpg")
        PRINT_RECEIPT_DOJANG_IMAGE = picReceiptDojang.Image : SaveImage(PRINT_RECEIPT_DOJANG_IMAGE, "ReceiptDojang.jpg")
    End Sub

    ''' <summary>An image of the settings, kept as data/name beside the program (none: the file goes).</summary>
    Private Shared Sub SaveImage(ByVal img As Image, ByVal name As String)
        ' The files live in a data folder beside the executable; CreateDirectory does nothing when
        ' the folder already exists.
        Dim file As String = IO.Path.Combine(Application.StartupPath, "data", name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
        ' File.Delete does not fail when the file is absent. The image is drawn into a new Bitmap
        ' and saved as JPEG whatever format the picked file had, so the .jpg name always matches
        ' the content.
        If img Is Nothing Then IO.File.Delete(file) Else Call New Bitmap(img).Save(file, Imaging.ImageFormat.Jpeg)
    End Sub

    ''' <summary>At start (MAIN): the options SaveOptions keeps in the registry, and the two logos, into VARS.
    ''' The receipt logo and seal are read by the main window with the academy's receipt settings.</summary>
    Public Shared Sub LoadOptions()
        ' Each value falls back to its default when its key is missing, so a first start has every
        ' flag off and every number 0.
        ETC_JUMIN_VIEW = CBool(rk.GetValue("JuminView", False))
        ETC_PAYMENT_MONTHDIV = CShort(rk.GetValue("PaymentMonthDiv", 0))
        CHECK_PWD_STATIC = CBool(rk.GetValue("CheckPwdStatic", False))
        CHECK_PWD_TOOL = CBool(rk.GetValue("CheckPwdTool", False))
        IS_SCORE = CBool(rk.GetValue("IsScore", False))
        ' A missing value reads as "", which splits into one part and fails the count check, so
        ' the point globals keep their previous values. A malformed part makes CInt or CBool
        ' throw, and nothing here catches it.
        Dim v() As String = CStr(rk.GetValue("EduPointScore", "")).Split(","c)
        If v.Length = 10 Then
            IS_SCORE_100 = CBool(v(0)) : POINT_SCORE_100 = CInt(v(1)) : IS_SCORE_90 = CBool(v(2)) : POINT_SCORE_90 = CInt(v(3))
            IS_SCORE_80 = CBool(v(4)) : POINT_SCORE_80 = CInt(v(5)) : IS_SCORE_70 = CBool(v(6)) : POINT_SCORE_70 = CInt(v(7))
            IS_SCORE_60 = CBool(v(8)) : POINT_SCORE_60 = CInt(v(9))
        End If
        v = CStr(rk.GetValue("EduPointPay", "")).Split(","c)
        If v.Length = 20 Then
            IS_PAY = CBool(v(0)) : POINT_PAY = CShort(v(1)) : POINT_PAY_CARD = CShort(v(2)) : PERCENT_PAY = CBool(v(3))
            IS_PAY_BOOK = CBool(v(4)) : POINT_PAY_BOOK = CShort(v(5)) : POINT_PAY_BOOK_CARD = CShort(v(6)) : PERCENT_PAY_BOOK = CBool(v(7))
            IS_PAY_TOOL = CBool(v(8)) : POINT_PAY_TOOL = CShort(v(9)) : POINT_PAY_TOOL_CARD = CShort(v(10)) : PERCENT_PAY_TOOL = CBool(v(11))
            IS_PAY_EXAM = CBool(v(12)) : POINT_PAY_EXAM = CShort(v(13)) : POINT_PAY_EXAM_CARD = CShort(v(14)) : PERCENT_PAY_EXAM = CBool(v(15))
            IS_PAY_ETC = CBool(v(16)) : POINT_PAY_ETC = CShort(v(17)) : POINT_PAY_ETC_CARD = CShort(v(18)) : PERCENT_PAY_ETC = CBool(v(19))
        End If
        ' The logos are read into memory before decoding, as in PickImage, so the files stay
        ' unlocked and SaveImage can replace them later. When a file is absent, its global keeps
        ' its current value.
        Dim logo As String = IO.Path.Combine(Application.StartupPath, "data", "LogoS.jpg")
        If IO.File.Exists(logo) Then PRINT_LOGO_S = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(logo)))
        logo = IO.Path.Combine(Application.StartupPath, "data", "LogoL.jpg")
        If IO.File.Exists(logo) Then PRINT_LOGO_L = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(logo)))
    End Sub
#End Region

End Class
