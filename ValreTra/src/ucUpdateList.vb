''' <summary>
''' A user control that lists program update records returned by a stored procedure and lets a host
''' form react to the chosen record. The host sets the filter properties (program, form, date range,
''' user, notify-only flag); fnRefresh then reads the rows into the list, and it also runs once on
''' Load. Each row keeps its record Idx in its Tag. Selecting a row copies that Idx into fnGetIdx
''' and raises SelectedIndexChanged, and double-clicking re-raises DoubleClick. fnGetNewUpdateTF
''' reports whether the last refresh found any row registered within three days. Every refresh
''' reuses the connection and command fields.
''' </summary>
Public Class ucUpdateList

    Dim strConn As New SqlClient.SqlConnection(DBCONN.ConnectionString)  'DB관련 Connection 변수 선언
    Dim cmdSQL As SqlClient.SqlCommand = strConn.CreateCommand  'SQL문 변수 설정
    Dim dr As SQLClient.SqlDataReader '데이터 리더기
    Private intIdx As Integer = 0
    Private strProgramName As String = ""
    Private strFormName As String = ""
    ''' <summary>
    ''' The default filter covers the month before the control was created, e.g. created on 15 March
    ''' gives 15 February to 15 March.
    ''' </summary>
    Private dtStartDate As Date = Now.AddMonths(-1)
    Private dtEndDate As Date = Now
    Private strUserID As String = ""
    Private blnNotifyOnlyTF As Boolean = false
    Private blnNewUpdateTF as Boolean = false

    Public ReadOnly Property fnGetIdx() As Integer
        Get
            Return intIdx
        End Get
    End Property

    Public Property fnSetProgramName() As String
        Get
            Return strProgramName
        End Get
        Set(ByVal Value As String)
            strProgramName = Value
        End Set
    End Property

    Public Property fnSetFormName() As String
        Get
            Return strFormName
        End Get
        Set(ByVal Value As String)
            strFormName = Value
        End Set
    End Property

    Public Property fnSetStartDate() As Date
        Get
            Return dtStartDate
        End Get
        Set(ByVal Value As Date)
            dtStartDate = Value
        End Set
    End Property

    Public Property fnSetEndDate() As Date
        Get
            Return dtEndDate
        End Get
        Set(ByVal Value As Date)
            dtEndDate = Value
        End Set
    End Property

    Public Property fnSetUserID() As String
        Get
            Return strUserID
        End Get
        Set(ByVal Value As String)
            strUserID = Value
        End Set
    End Property

    Public Property fnSetNotifyOnlyTF() As Boolean
        Get
            Return blnNotifyOnlyTF
        End Get
        Set(ByVal Value As Boolean)
            blnNotifyOnlyTF = Value
        End Set
    End Property

    Public ReadOnly Property fnGetNewUpdateTF() As Boolean
        Get
            Return blnNewUpdateTF
        End Get
    End Property

    '이벤트 선언
    Public Event DoubleClick()
    Public Event SelectedIndexChanged()

    ''' <summary>
    ''' Filter properties set before the control loads apply to this first fill; changes made later
    ''' need an explicit fnRefresh call.
    ''' </summary>
    Private Sub ucUpdateList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lvUpdateList.Dock = DockStyle.Fill
        fnRefresh()
    End Sub

    Public Sub fnRefresh()
        Try
            Cursor = Cursors.WaitCursor
            ' Reset here so the flag reflects only the rows of this refresh.
            blnNewUpdateTF = False

            ' The shared connection is opened for each refresh and closed again in Finally, even
            ' when an error occurs.
            strConn.Open()
            cmdSQL.CommandType = CommandType.StoredProcedure
            cmdSQL.CommandText = "VelsazaSolution..SP_PROGRAM_UPDATEINFO_SELECT"
            With cmdSQL.Parameters
                ' The command object is reused on every refresh, so old parameters must be cleared
                ' before the same names are added again.
                .Clear()
                .Add("@ProgramName", SqlDbType.VarChar).Value = strProgramName
                .Add("@FormName", SqlDbType.VarChar).Value = strFormName
                .Add("@StartDate", SqlDbType.SmallDateTime).Value = dtStartDate
                .Add("@EndDate", SqlDbType.SmallDateTime).Value = dtEndDate
                .Add("@UserID", SqlDbType.Char).Value = strUserID
                .Add("@NotifyOnlyTF", SqlDbType.Bit).Value = blnNotifyOnlyTF
            End With
            dr = cmdSQL.ExecuteReader

            ' Paired with EndUpdate in Finally so the list repaints once, after all rows are
            ' added.
            lvUpdateList.BeginUpdate()
            lvUpdateList.Items.Clear()
            If dr.HasRows = True Then
                Do Until dr.Read = False
                    With lvUpdateList.Items.Add(dr("ProgramNameHan"), 0)
                        ' Without this, the per-subitem ForeColor set below would be ignored.
                        .UseItemStyleForSubItems = False
                        .Tag = CInt(dr("Idx").ToString)  'Double Click 이벤트 용도
                        ' Codes N, E and M choose the icon and a coloured label (new, error,
                        ' improvement); any other code shows as raw text and keeps image 0 from
                        ' the Add call.
                        Select Case dr("JobDiv").ToString
                            Case "N"
                                .ImageIndex = 0
                                .SubItems.Add("신규").ForeColor = Color.Green
                            Case "E"
                                .ImageIndex = 1
                                .SubItems.Add("오류").ForeColor = Color.Red
                            Case "M"
                                .ImageIndex = 2
                                .SubItems.Add("개선").ForeColor = Color.Blue
                            Case Else
                                .SubItems.Add(dr("JobDiv").ToString)
                        End Select
                        .SubItems.Add(dr("FormNameHan"))
                        .SubItems.Add(dr("JobTitle"))
                        .SubItems.Add(DF.fnFormatDate(dr("RegDate")))
                        .SubItems.Add(dr("UserName"))
                        ' Math.Abs also counts RegDate values up to 3 days in the future; e.g. a
                        ' row registered two days ago gives 2 and sets the flag.
                        If Math.Abs(DateDiff(DateInterval.Day, dr("RegDate"), Now)) <= 3 Then
                            blnNewUpdateTF=true
                        End If
                    End With
                Loop
            End If
            dr.Close()
        Catch ex As Exception
            ' Errors are reported under the control's name rather than rethrown, so rows added
            ' before the failure stay in the list.
            Call DF.fnErrorReportNcontrol(Name, ex)
        Finally
            strConn.Close()
            lvUpdateList.EndUpdate()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub lvUpdateList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUpdateList.DoubleClick
        ' No arguments are passed; the host reads fnGetIdx to find the record.
        RaiseEvent DoubleClick()
    End Sub

    Private Sub lvUpdateList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvUpdateList.SelectedIndexChanged
        ' With nothing selected, fnGetIdx returns 0 and no event is raised.
        If lvUpdateList.SelectedItems.Count = 0 Then
            intIdx = 0
        Else
            Try
                intIdx = lvUpdateList.SelectedItems(0).Tag
                RaiseEvent SelectedIndexChanged()
            Catch ex As Exception
                Call DF.fnErrorReportNcontrol(Name, ex)
            End Try
        End If
    End Sub
End Class
