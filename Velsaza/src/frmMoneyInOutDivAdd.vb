' Dialog that adds or edits an income/expense description entry through stored procedures. The
' combo is filled with 수입 (code "1") and 지출 (code "0") before an existing record is loaded, and
' loading happens only when the constructor got an index above 0. OK checks the text, calls
' lfnSave, and on success logs the action and closes with DialogResult.OK. Both database methods
' share the connection and command fields, opening and closing them within one call.
Imports System.Data.SqlClient
Public Class frmMoneyInOutDivAdd
    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    Dim intIdx As Integer = 0
    Public Sub New()
        MyBase.New()
        '이 호출은 디자이너에 필요합니다.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' An index of 0 or less leaves the form in add mode, and the same intIdx is sent to the insert
    ''' procedure.
    ''' </summary>
    Public Sub New(ByVal Idx As Integer)
        Me.New()
        intIdx = Idx
    End Sub

    Private Sub frmLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled first so fnCodeToComboIndex can match the stored code.
        Call lfnGetComboIncome(cboInOut)
        Try
            If intIdx > 0 Then
                Call lfnUpdateInfo()
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Disabled during the save to block repeated clicks, and re-enabled on every path out.
        btnOK.Enabled = False
        If txtInOutDiv.Text.Length = 0 Then
            MsgBox("적요명을 입력하세요.", MsgBoxStyle.Information)
            btnOK.Enabled = True
            Exit Sub
        End If

        If lfnSave() Then
            fnAddWorking(Me.Text, "적요 입력/수정")
            ShowMsg("저장하였습니다.", 2)
            DialogResult = DialogResult.OK
        End If
        btnOK.Enabled = True
    End Sub

    Private Sub lfnUpdateInfo()
        Dim blnDefCheck As Boolean = False
        Try
            Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_GET_Imcome_AccountDiv"
            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx
            End With
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                Do While dr.Read
                    ' IncomeTF True maps to code "1" (수입) and False to "0" (지출).
                    cboInOut.SelectedIndex = fnCodeToComboIndex(cboInOut, CStr(IIf(CBool(dr("IncomeTF")), "1", "0")))
                    txtInOutDiv.Text = CStr(dr("AccountText"))
                    blnDefCheck = CBool(dr("DefaultTF"))
                Loop
            Else
                ErrorReports(Me.Text, "실행한 쿼리", CStr(intIdx))
            End If
            dr.Close()
            ' Rows flagged DefaultTF cannot be saved from this form.
            If blnDefCheck Then
                btnOK.Enabled = False
            End If
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        Finally
            Cursor = Cursors.Default
            strConn.Close()
        End Try
    End Sub

    Private Function lfnSave() As Boolean
        Dim ReturnValueIDX As Integer
        Dim blnReturnValue As Boolean = False
        ReturnValueIDX = 0
        Try
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "SP_INSERT_Imcome_AccountDiv"

            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx
                ' The bit is True only when the selected item's code is "1".
                .Add("@IncomeTF", SqlDbType.Bit).Value = (CType(cboInOut.SelectedItem, clsMyList).CodeData = "1")
                .Add("@AccountText", SqlDbType.VarChar).Value = txtInOutDiv.Text
            End With

            ' If the call throws, ReturnValueIDX stays 0 and is reported as an error below.
            ReturnValueIDX = CInt(cmdSQL.ExecuteScalar())
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        Finally
            strConn.Close()
        End Try

        ' A positive return means success, -4 means a duplicate description, and anything else,
        ' such as 0 after an exception, is logged and returns False.
        Select Case ReturnValueIDX
            Case Is > 0
                blnReturnValue = True
            Case -4
                MsgBox("중복된 적요명이 이미 있습니다", MsgBoxStyle.Information)
            Case Else
                ErrorReports(Me.Text, "SP_INSERT_Imcome_AccountDiv", CStr(ReturnValueIDX))
        End Select
        Return blnReturnValue
    End Function

    Private Sub lfnGetComboIncome(ByVal cboCombo As ComboBox)
        Try
            cboCombo.Items.Clear()
            cboCombo.Items.Add(New clsMyList("수입", "1"))
            cboCombo.Items.Add(New clsMyList("지출", "0"))
            ' Index 1 makes 지출 the default for new entries.
            cboCombo.SelectedIndex = 1
        Catch ex As Exception
            ErrorReports(Me.Text, ex)
        End Try
    End Sub

End Class
