Imports System.Data.SqlClient

''' <summary>
''' Add/edit dialog for one row of a settings list (class, level, exam, school exam, credit card,
''' discount program): one labelled box per column, INSERT when Idx is 0, else UPDATE of that row.
''' Table and column names come from the caller's code, values go in as parameters.
''' </summary>
Public Class frmConfigItemAdd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opened only while a row is loaded and while it is saved.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

    ''' <summary>Zero adds a row; a positive value edits the row whose key equals it.</summary>
    Public Idx As Integer = 0
    ''' <summary>
    ''' Table and key names are put into the SQL text as they are; only values go in as parameters.
    ''' </summary>
    Protected TableName As String
    Protected KeyName As String
    ''' <summary>Column, label, kind ("T" text, "N" number, "D" date, "C:a|b|c" choice, "B" yes/no), required, "x" = not a column of the table.</summary>
    Protected Fields As New List(Of String())
    ''' <summary>
    ''' Parallel to Fields: box i belongs to field i, which Load, Box and btnOK_Click rely on.
    ''' </summary>
    Protected Boxes As New List(Of Control)
    ''' <summary>Column filled with MAX(column)+1 on insert (list order), or empty.</summary>
    Public OrderColumn As String = ""

    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button

    ''' <summary>
    ''' Derived dialogs call Define in their own constructor, before Load builds the boxes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal sTitle As String, ByVal sTable As String, ByVal sKey As String, ByVal ParamArray aFields() As String)
        MyBase.New()
        Define(sTitle, sTable, sKey, aFields)
    End Sub

    ''' <summary>Each field is "column;label;kind;required(1/0)".</summary>
    Protected Sub Define(ByVal sTitle As String, ByVal sTable As String, ByVal sKey As String, ByVal aFields() As String)
        Text = sTitle : TableName = sTable : KeyName = sKey
        For Each f As String In aFields
            ' Splitting on ';', "GoodsAmount;수량;N;1;x" gives five parts: a required number box
            ' that is saved as parameter @GoodsAmount but is neither read on load nor written as a
            ' column.
            Fields.Add(f.Split(";"c))
        Next
    End Sub

    ''' <summary>
    ''' Run at Load, after the constructor has filled Fields.
    ''' </summary>
    Private Sub BuildLayout()
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ' Rows are 28 pixels apart from 12, e.g. three fields end at y 96, the buttons sit at 104
        ' and the client height is 140.
        Dim y As Integer = 12
        For Each f As String() In Fields
            Dim lbl As New Label
            lbl.Text = f(1) : lbl.Location = New Point(12, y + 3) : lbl.Size = New Size(110, 20)
            Controls.Add(lbl)
            Dim box As Control
            If f(2).StartsWith("C:") Then
                Dim cbo As New ComboBox
                cbo.DropDownStyle = ComboBoxStyle.DropDownList
                cbo.Items.AddRange(f(2).Substring(2).Split("|"c))
                ' The first choice is preselected, so a choice box is never blank at the required
                ' check.
                cbo.SelectedIndex = 0
                box = cbo
            ElseIf f(2) = "B" Then
                Dim chk As New CheckBox
                box = chk
            ElseIf f(2) = "D" Then
                Dim dtp As New DateTimePicker
                dtp.Format = DateTimePickerFormat.Short
                box = dtp
            Else
                box = New TextBox
                ' Only number boxes filter keystrokes.
                If f(2) = "N" Then AddHandler box.KeyPress, AddressOf OnlyNumber
            End If
            ' Box is found by column name, and each box is named after its column.
            box.Name = f(0)
            box.Location = New Point(126, y) : box.Size = New Size(200, 21)
            Controls.Add(box) : Boxes.Add(box)
            y += 28
        Next
        btnOK = New Button : btnOK.Text = "확인" : btnOK.Location = New Point(170, y + 8) : btnOK.Size = New Size(75, 25)
        btnCancel = New Button : btnCancel.Text = "취소" : btnCancel.Location = New Point(251, y + 8) : btnCancel.Size = New Size(75, 25)
        ' Cancel closes the dialog through its DialogResult; OK has none, so the dialog stays open
        ' until btnOK_Click sets it after a save.
        btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        Controls.Add(btnOK) : Controls.Add(btnCancel)
        AcceptButton = btnOK : CancelButton = btnCancel
        ClientSize = New Size(340, y + 44)
    End Sub

    Private Sub OnlyNumber(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Digits, backspace, '.' and '-' pass; any other key is discarded.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Or e.KeyChar = "."c Or e.KeyChar = "-"c) Then e.Handled = True
    End Sub

    Private Sub frmConfigItemAdd_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        BuildLayout()
        fnAddWorking("[실행] " & Me.Text)
        ' A new row keeps the boxes' defaults.
        If Idx = 0 Then Exit Sub
        Try
            strConn.Open()
            cmdSQL.CommandText = "SELECT * FROM " & TableName & " WHERE " & KeyName & "=@Idx "
            cmdSQL.Parameters.Clear()
            cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = Idx
            dr = cmdSQL.ExecuteReader()
            If dr.Read() Then
                For i As Integer = 0 To Fields.Count - 1
                    ' Fields with a fifth part are not table columns, so they are not read.
                    If Fields(i).Length > 4 Then Continue For
                    Dim v As Object = dr(Fields(i)(0))
                    If TypeOf Boxes(i) Is CheckBox Then
                        ' A NULL bit shows as unchecked.
                        CType(Boxes(i), CheckBox).Checked = Not IsDBNull(v) AndAlso CBool(v)
                    ElseIf TypeOf Boxes(i) Is DateTimePicker Then
                        If Not IsDBNull(v) Then CType(Boxes(i), DateTimePicker).Value = CDate(v)
                    Else
                        ' A NULL text or number value becomes an empty string through ToString.
                        Boxes(i).Text = v.ToString
                    End If
                Next
            End If
            dr.Close()
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

    ''' <summary>Columns the caller fixes (e.g. the owner's id), saved with the boxes.</summary>
    Public FixedValues As New Dictionary(Of String, Object)

    ''' <summary>Extra columns a derived dialog computes from the boxes (name → value).</summary>
    Protected Overridable Function ExtraValues() As Dictionary(Of String, Object)
        ' The base returns the caller's FixedValues; a derived dialog that overrides this returns
        ' its own dictionary instead.
        Return FixedValues
    End Function

    ''' <summary>A derived dialog's own check before saving (False keeps the dialog open).</summary>
    Protected Overridable Function CheckValues() As Boolean
        Return True
    End Function

    ''' <summary>Runs on the open connection after the row is saved.</summary>
    Protected Overridable Sub AfterSave(ByVal cmd As SqlCommand)
    End Sub

    ''' <summary>The box of a column, for derived dialogs.</summary>
    Protected Function Box(ByVal sColumn As String) As Control
        For i As Integer = 0 To Fields.Count - 1
            ' The first field with that column wins; Nothing when no field has it.
            If Fields(i)(0) = sColumn Then Return Boxes(i)
        Next
        Return Nothing
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        For i As Integer = 0 To Fields.Count - 1
            ' A field whose fourth part is "1" must have non-blank text.
            If Fields(i).Length > 3 AndAlso Fields(i)(3) = "1" AndAlso Boxes(i).Text.Trim.Length = 0 Then
                MsgBox(Fields(i)(1) & "을(를) 입력하세요.", MsgBoxStyle.Exclamation)
                Boxes(i).Focus() : Exit Sub
            End If
        Next
        ' The derived check runs only after every required field has passed.
        If Not CheckValues() Then Exit Sub
        Dim cols As New List(Of String)
        cmdSQL.Parameters.Clear()
        For i As Integer = 0 To Fields.Count - 1
            ' Every field gets a parameter, even those marked "x", so AfterSave can use them; only
            ' fields with fewer than five parts become columns.
            If Fields(i).Length < 5 Then cols.Add(Fields(i)(0))
            Dim p As String = "@" & Fields(i)(0)
            If TypeOf Boxes(i) Is CheckBox Then
                cmdSQL.Parameters.Add(p, SqlDbType.Bit).Value = CType(Boxes(i), CheckBox).Checked
            ElseIf TypeOf Boxes(i) Is DateTimePicker Then
                ' Only the date is saved; the time of day is dropped.
                cmdSQL.Parameters.Add(p, SqlDbType.DateTime).Value = CType(Boxes(i), DateTimePicker).Value.Date
            ElseIf Fields(i)(2) = "N" Then
                ' Val reads the number, so an empty box is saved as 0 and "1.5" as 1.5.
                cmdSQL.Parameters.Add(p, SqlDbType.Float).Value = Val(Boxes(i).Text)
            Else
                cmdSQL.Parameters.Add(p, SqlDbType.VarChar).Value = Boxes(i).Text.Trim
            End If
        Next
        ' Extra values become both columns and parameters, after the box columns.
        For Each kv As KeyValuePair(Of String, Object) In ExtraValues()
            cols.Add(kv.Key)
            cmdSQL.Parameters.AddWithValue("@" & kv.Key, kv.Value)
        Next
        ' @Idx is added on every save; only the UPDATE uses it.
        cmdSQL.Parameters.Add("@Idx", SqlDbType.Int).Value = Idx
        If Idx = 0 Then
            Dim names As String = String.Join(", ", cols.ToArray)
            ' For columns A and B this gives "@A, @B", in the same order as the names.
            Dim values As String = "@" & String.Join(", @", cols.ToArray)
            If OrderColumn.Length > 0 Then
                ' The order column gets the table-wide maximum plus one, e.g. 7 gives 8, and an
                ' empty table gives 1 through ISNULL.
                cmdSQL.CommandText = "INSERT INTO " & TableName & "(" & names & ", " & OrderColumn & ") SELECT " & values & _
                                     ", ISNULL(MAX(" & OrderColumn & "), 0) + 1 FROM " & TableName
            Else
                cmdSQL.CommandText = "INSERT INTO " & TableName & "(" & names & ") VALUES(" & values & ")"
            End If
        Else
            Dim sets As New List(Of String)
            For Each c As String In cols
                sets.Add(c & "=@" & c)
            Next
            ' Each saved column, extra values included, is set on the row whose key equals Idx.
            cmdSQL.CommandText = "UPDATE " & TableName & " SET " & String.Join(", ", sets.ToArray) & " WHERE " & KeyName & "=@Idx "
        End If
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.ExecuteNonQuery()
            ' AfterSave gets the same open command with the save's parameters still in place, so a
            ' derived statement can reuse them.
            AfterSave(cmdSQL)
            ' The log line names the dialog, 등록 or 수정, and the first box's text.
            fnAddWorking(Me.Text & IIf(Idx = 0, " 등록", " 수정") & "(" & Boxes(0).Text & ")")
            ' OK is set only when the save and AfterSave both succeed; on an error the dialog
            ' stays open.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close() : Cursor = Cursors.Default
        End Try
    End Sub
End Class
