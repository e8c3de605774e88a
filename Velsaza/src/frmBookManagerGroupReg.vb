''' <summary>
''' A dialog that registers a new book group, or edits an existing one identified by intIdx. With a
''' nonzero index, the Load handler fills txtName from SP_SELECT_Book_Group. OK validates the name,
''' then passes the index and name to SP_INSERT_Book_Group. On a positive scalar result, it logs the
''' work, shows a message and sets DialogResult to OK. All database calls go through cmdSQL, da and
''' strConn, and each call clears and rebuilds the command's parameters first.
''' </summary>
Public Class frmBookManagerGroupReg
    Dim dtDataTable As New DataTable
    Dim isInsert As Boolean = True
    Dim intIdx As Integer = 0


    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal inIdx As Integer)
        Me.InitializeComponent()

        intIdx = inIdx
        ' Only index 0 means insert; for example, New(5) edits group 5, while New(0) behaves like
        ' the parameterless constructor.
        isInsert = (inIdx = 0)


    End Sub

    Private Sub frmLoad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If isInsert = False Then
                Call lfnUpdateInfo()
            End If
        Catch ex As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, ex)
        End Try


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Disabled to block repeated clicks; it is re-enabled on a validation failure and after
        ' any save outcome.
        btnOK.Enabled = False

        If lfnDataVelidate() = False Then
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() = True Then
            ' The log detail is name/index, so a new group logs as "name/0" because intIdx is not
            ' updated from the save result.
            COMMONFUNCTION.fnAddWorking(Me.Text, IIf(isInsert, COMMONFUNCTION.WorkingLogDiv.Insert, COMMONFUNCTION.WorkingLogDiv.Update), txtName.Text & "/" & intIdx)
            COMMONFUNCTION.fnMessageBox(COMMONFUNCTION.MessageType.MsgCompliteInsert)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        btnOK.Enabled = True

    End Sub

#Region "FUNCTION"
    ''' <summary>
    ''' 자료 업데이트
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub lfnUpdateInfo()

        Try

            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_SELECT_Book_Group"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx

            End With

            da.SelectCommand = cmdSQL
            dtDataTable.Clear()
            strConn.Open()
            da.Fill(dtDataTable)


        Catch ex As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, ex)

        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
            strConn.Close()
        End Try

        Try
            If dtDataTable.Rows.Count > 0 Then
                ' With several rows, the last row's BookGroup is the one left in the textbox.
                For Each row As DataRow In dtDataTable.Rows
                    txtName.Text = row("BookGroup").ToString
                Next
            Else
                ' No rows is reported with the index, and the textbox keeps its current text.
                COMMONFUNCTION.fnErrorReports(Me.Text, cmdSQL.CommandText, intIdx & "결과 없음")
            End If


        Catch ex As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, ex)
        Finally
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Function lfnSave() As Boolean
        Dim iResult As Integer
        Dim blnResult As Boolean = False
        ' Stays -1 if the command throws before assignment, so a failed call falls into the error
        ' branch below.
        iResult = -1

        Try
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_INSERT_Book_Group"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx
                .Add("@BookGroup", SqlDbType.VarChar).Value = txtName.Text

            End With

            strConn.Open()
            iResult = cmdSQL.ExecuteScalar

        Catch ex As Exception
            COMMONFUNCTION.fnErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        Select Case iResult
            ' Only positive results count as success; 0 or -1 is reported together with the
            ' procedure name.
            Case Is > 0
                blnResult = True

            Case Else
                COMMONFUNCTION.fnErrorReports(Me.Text, cmdSQL.CommandText, iResult)
        End Select

        Return blnResult

    End Function

    Private Function lfnDataVelidate() As Boolean
        Dim blnResult As Boolean = True

        ' A false result stops btnOK_Click before any database call.
        blnResult = DF.fnValidTextBox(txtName, "그룹명")
        If blnResult = False Then
            Return False
        End If


        Return blnResult
    End Function

#End Region

End Class
