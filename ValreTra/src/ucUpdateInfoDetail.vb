' Shows one update-info record in read-only fields, fetched by index through a stored procedure.
' Assigning the index through fnSetIdx stores it and loads at once, while fnRefresh reloads with
' the stored index. The connection, command and reader are fields kept for the control's lifetime,
' and the connection is opened and closed around each load.
#Region " IMPORT "
Imports System.Data.SqlClient
#End Region
Public Class ucUpdateInfoDetail
#Region " DataDefine "

    ''' <summary>
    ''' Built once per control instance and reused by every load.
    ''' </summary>
    Private strConn As New SqlConnection(DBCONN.ConnectionString)
    Private cmdSQL As SqlCommand = strConn.CreateCommand
    Private dr As SqlDataReader
    'UpdateInfo Data
    Private intIdx As Integer = 0
#End Region

#Region " ControlEvents "

    Private Sub ucUpdateInfoDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Control Load
    End Sub

#End Region

#Region " Functions "

    ''' <summary>
    ''' Every assignment runs a query, even when the value is unchanged. Assigning 0 stores it but
    ''' loads nothing, so the fields keep what they showed before.
    ''' </summary>
    Public Property fnSetIdx() As Integer
        Get
            Return intIdx
        End Get
        Set(ByVal Value As Integer)
            intIdx = Value
            '데이타 로드 
            UpdateInfo_UpdateInfo()
        End Set
    End Property

    Public Sub fnRefresh()
        UpdateInfo_UpdateInfo()
    End Sub
#End Region

#Region " Method "

    ' Set UpdateInfo
    Private Sub UpdateInfo_UpdateInfo()
        ' This return comes before the Try, so the cursor and connection are never touched.
        If intIdx = 0 Then
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "VelsazaSolution..SP_PROGRAM_UPDATEINFO_SELECT"
            With cmdSQL.Parameters
                .Clear()
                .Add("@Idx", SqlDbType.Int).Value = intIdx
            End With
            dr = cmdSQL.ExecuteReader()
            If dr.HasRows Then
                ' With several rows the last one wins; with none, every field is cleared.
                Do While dr.Read()
                    txtJobTitle.Text = dr("JobTitle")
                    txtProgramNameHan.Text = dr("ProgramNameHan")
                    txtFormNameHan.Text = dr("FormNameHan")
                    ' A code other than N, E or M leaves txtJobDiv's text and colour from the
                    ' previous load unchanged.
                    Select Case dr("JobDiv").ToString()
                        Case "N"
                            txtJobDiv.Text = "신규"
                            txtJobDiv.ForeColor = Color.Green
                        Case "E"
                            txtJobDiv.Text = "오류"
                            txtJobDiv.ForeColor = Color.Red
                        Case "M"
                            txtJobDiv.Text = "개선"
                            txtJobDiv.ForeColor = Color.Blue
                    End Select
                    txtJobContents.Text = dr("JobContents")
                    txtRegDate.Text = DF.fnFormatDate(CDate(dr("RegDate")))
                    txtUserName.Text = dr("UserName")
                Loop
            Else
                txtJobTitle.Text = ""
                txtProgramNameHan.Text = ""
                txtFormNameHan.Text = ""
                txtJobDiv.Text = ""
                txtJobContents.Text = ""
                txtRegDate.Text = ""
                txtUserName.Text = ""
            End If
            dr.Close()
        Catch ex As Exception
            ' The error is reported with this control's name and not rethrown, so code that sets
            ' fnSetIdx sees no exception.
            DF.fnErrorReportNcontrol(Me.Name, ex)
        Finally
            ' Runs on success and on failure, so the next load can open the connection again.
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub


#End Region

End Class
