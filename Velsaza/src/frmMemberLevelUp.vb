' Changes one member's level and records the change in a history table. On load, the level names
' are added to the combo box in levelorder order. The member's current level is then selected, and
' its index is kept as the starting point. Each combo change compares the new index with that
' starting index to set the up/down flag. On OK, the Member row is updated and a Member_Level row
' is inserted, both inside one transaction on the form's shared connection and command.
Imports System.Data.SqlClient
Public Class frmMemberLevelUp
    Inherits System.Windows.Forms.Form

#Region  " Windows Form 디자이너에서 생성한 코드 "

    Public Sub New()
        MyBase.New()

        'Windows Form 디자이너에서 사용하는 데 필요합니다.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The load and OK handlers share this one connection and command. Each handler opens and
    ''' closes the connection itself and clears the parameters before every statement.
    ''' </summary>
    Dim strConn As New SqlConnection(DBCONN.ConnectionString())
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Index in cboLevel of the level the member had when the form loaded. It stays 0 if no member
    ''' row was found.
    ''' </summary>
    Dim intSourceLevel As Integer = 0
    Dim bLevelUpDown As Boolean = False

    Public MemberCode As String = ""

#Region "폼 공통 함수"

    Private Sub frmMemberLevelUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '작업내용 추가
        Call COMMONFUNCTION.fnAddWorking("[실행] " + Me.Text)
        Try
            strConn.Open()

            '학생 등급 불러오기
            '--------------------------------------------------------------------------------
            cmdSQL.CommandText = "SELECT levelname FROM Level ORDER BY levelorder "
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    cboLevel.Items.Add(dr.Item("levelname"))
                Loop
            End If
            dr.Close()

            '학생 정보 불러오기
            '--------------------------------------------------------------------------------
            cmdSQL.CommandText = "SELECT name, level FROM Member WHERE code=@code "
            With cmdSQL.Parameters
                .Clear()
                .Add("@code", SqlDbType.VarChar).Value = MemberCode
            End With
            dr = cmdSQL.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    txtName.Text = CStr(dr.Item("name"))
                    txtLevel.Text = CStr(dr.Item("level"))

                    cboLevel.Text = CStr(dr.Item("level"))
                    ' Setting Text selects the matching item, so the original level's position is
                    ' taken from SelectedIndex here. That Text change raises SelectedIndexChanged
                    ' while intSourceLevel is still 0, which leaves bLevelUpDown False.
                    intSourceLevel = cboLevel.SelectedIndex
                Loop
            Else
                ' No member was found, so the first level is shown and intSourceLevel stays 0.
                cboLevel.SelectedIndex = 0
            End If
            dr.Close()

        Catch ex As Exception
            Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            strConn.Close()
        End Try
    End Sub

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With no member code, nothing is saved and the dialog simply closes with OK.
        If MemberCode.Length = 0 Then
            DialogResult = Windows.Forms.DialogResult.OK

        ElseIf intSourceLevel - cboLevel.SelectedIndex = 0 Then
            MsgBox("변경할 등급이 변경 전 등급과 같습니다.", MsgBoxStyle.Exclamation)
            cboLevel.Focus()

        Else
            '학생 등급 변경
            '--------------------------------------------------------------------------------
            Dim trans As SqlTransaction = Nothing
            Try
                strConn.Open()
                ' Both statements run in this transaction, so the new level and its history row
                ' are stored together or not at all.
                trans = strConn.BeginTransaction()
                cmdSQL.Transaction = trans

                cmdSQL.CommandText = "UPDATE Member SET level=@level WHERE code=@code "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    .Add("@level", SqlDbType.VarChar).Value = cboLevel.Text
                End With
                cmdSQL.ExecuteNonQuery()

                cmdSQL.CommandText = "INSERT INTO Member_Level(code, levelupdown, levelname, leveldate, levelreason) VALUES(@code, @levelupdown, @levelname, @leveldate, @levelreason) "
                With cmdSQL.Parameters
                    .Clear()
                    .Add("@code", SqlDbType.VarChar).Value = MemberCode
                    ' The flag holds the direction computed in cboLevel_SelectedIndexChanged.
                    .Add("@levelupdown", SqlDbType.Bit).Value = bLevelUpDown
                    .Add("@levelname", SqlDbType.VarChar).Value = cboLevel.Text
                    .Add("@leveldate", SqlDbType.DateTime).Value = dtpLevelDate.Value
                    .Add("@levelreason", SqlDbType.VarChar).Value = txtLevelReason.Text
                End With
                cmdSQL.ExecuteNonQuery()
                trans.Commit()

                DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                Call COMMONFUNCTION.ErrorReports(Me.Text, ex.Message, ex.StackTrace)
                ' After a commit or rollback the transaction's Connection is Nothing, so a
                ' rollback is tried only while the transaction is still pending.
                If Not trans Is Nothing AndAlso Not trans.Connection Is Nothing Then
                    Try
                        trans.Rollback()
                    Catch exRollback As Exception
                        Call COMMONFUNCTION.ErrorReports(Me.Text, exRollback.Message, exRollback.StackTrace)
                    End Try
                End If
            Finally
                ' The command is reused, so it is detached from the finished transaction before
                ' any later statement runs.
                cmdSQL.Transaction = Nothing
                strConn.Close()
            End Try
        End If

    End Sub

    Private Sub cboLevel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLevel.SelectedIndexChanged
        ' A lower index, earlier in levelorder, than the original gives True. From index 3,
        ' choosing 1 gives 3 - 1 = 2 > 0, so True. Choosing 4 gives -1, so False.
        If intSourceLevel - cboLevel.SelectedIndex > 0 Then
            bLevelUpDown = True
        Else
            bLevelUpDown = False
        End If
    End Sub
End Class
