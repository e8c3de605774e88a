' Lists one year's tax-invoice records for the current academy code in a list view and lets the
' user page between years, refresh, export the list or open a selected record as a web page. One
' connection, command and reader are held as form fields and reused by every reload.
' UpdateGrid_TaxList opens the connection itself and closes it in its Finally block. The year
' buttons first shift the date picker and then reload. The view actions read the record key back
' out of the grid's last column.
Imports System.Data.SqlClient
Imports NControlLibrary

Public Class frmTaxPubList
    '기본적인 SQL 연결구문
    Dim strConn As New SqlConnection(ConnectionString)
    Dim cmdSQL As SqlCommand = strConn.CreateCommand
    Dim dr As SqlDataReader

#Region "프로그램 시작"
    Private Sub frmTaxPubList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '프로그램 시작로그
        Call fnAddWorking("[실행] " & Me.Text)

        '그리드 갱신
        Call UpdateGrid_TaxList()
    End Sub
#End Region

#Region "그리드 업데이트"
    ''' <summary>
    ''' Rebuilds the grid from scratch on every call. Because it opens the shared connection, it
    ''' must not be entered while another call holds it open.
    ''' </summary>
    Private Sub UpdateGrid_TaxList()
        lvAcademy.BeginUpdate() '화면 업데이트 중지
        Try
            Me.Cursor = Cursors.WaitCursor

            '데이터 베이스 연결
            strConn.Open()
            '커맨드 기본셋팅
            cmdSQL.CommandType = CommandType.Text


            ' Only the year of RegDate is compared, so the picker's month and day never change the
            ' result.
            cmdSQL.CommandText = _
                    "SELECT " & _
                    "   Idx,  " & _
                    "   Status,  " & _
                    "   TaxSerialNo,  " & _
                    "   TaxDiv,  " & _
                    "   CompanyNum,  " & _
                    "   PrivateNum,  " & _
                    "   CompanyTitle,  " & _
                    "   CompanyName,  " & _
                    "   CompanyAddress,  " & _
                    "   CompanyCondition,  " & _
                    "   CompanyItem,  " & _
                    "   BuildDate,  " & _
                    "   ServiceItem,  " & _
                    "   ServicePrice,  " & _
                    "   ServiceDate,  " & _
                    "   TaxPrice,  " & _
                    "   RegDate,  " & _
                    "   CommitDate " & _
                    "FROM " & _
                    "   Velsaza..Academy_TaxInfo " & _
                    "WHERE " & _
                    "   AdminCode=@AdminCode " & _
                    "   AND YEAR(RegDate)=YEAR(@RegDate) "
            With cmdSQL.Parameters
                ' The command object is shared across reloads, so the parameters from the last run
                ' are removed before new ones are added.
                .Clear()
                .Add("@AdminCode", SqlDbType.VarChar).Value = ACADEMY_CODE
                .Add("@RegDate", SqlDbType.SmallDateTime).Value = dtpRegDate.Value
            End With

            dr = cmdSQL.ExecuteReader

            ' Declared outside the loop. A status other than A or U therefore keeps the value from
            ' the previous row, or 0 for the first row.
            Dim ProcessState As Int16 = 0 '프로세스 상태

            lvAcademy.Items.Clear() '목록제거
            If dr.HasRows = True Then
                While dr.Read

                    '승인상태에 따른 프로세스 아이콘
                    Select Case dr.Item("Status").ToString.ToUpper
                        Case "A" : ProcessState = 0
                        Case "U" : ProcessState = 1
                    End Select

                    ' The item text is the RegDate year plus a serial number padded to five
                    ' digits, so year Y with serial 42 shows as Y-00042.
                    With lvAcademy.Items.Add(CType(dr.Item("RegDate"), Date).Year & "-" & dr.Item("TaxSerialNo").ToString.PadLeft(5, CType("0", Char)), ProcessState)
                        ' Without this, the per-subitem colours and font passed below would be
                        ' ignored.
                        .UseItemStyleForSubItems = False

                        '승인상태 별 색상 및 폰트
                        Select Case ProcessState
                            Case 0 : .SubItems.Add("승인", Color.Green, Color.White, New Font("굴림", 9))
                            Case 1 : .SubItems.Add("미승인", Color.Red, Color.White, New Font("굴림", 9))
                        End Select

                        .SubItems.Add(NPASS.FormatComma(CStr(dr.Item("ServicePrice"))))
                        .SubItems.Add(NPASS.FormatComma(CStr(dr.Item("TaxPrice"))))
                        .SubItems.Add(CType(dr.Item("ServiceDate"), Date).ToShortDateString)
                        .SubItems.Add(CType(dr.Item("BuildDate"), Date).ToShortDateString)

                        ' Both branches add one subitem, so every row has the same columns: 1
                        ' status, 2 and 3 prices, 4 and 5 dates, 6 commit date, 7 registration
                        ' date and 8 Idx.
                        Select Case ProcessState
                            Case 0
                                .SubItems.Add(CType(dr.Item("CommitDate"), Date).ToShortDateString) '승인일
                            Case 1
                                .SubItems.Add("") '승인일
                        End Select

                        .SubItems.Add(CType(dr.Item("RegDate"), Date).ToShortDateString)
                        .SubItems.Add(dr.Item("Idx"))
                    End With
                End While

            End If

            dr.Close()

        Catch ex As Exception
            Call ErrorReports(Me.Text, ex.Message, ex.StackTrace)
        Finally
            ' This pairs with the BeginUpdate call made before the Try, so the list view redraws
            ' even when loading fails.
            lvAcademy.EndUpdate() '화면 업데이트 시작
            strConn.Close()
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "도구모음 버튼"
    '전년도 버튼
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' AddYears keeps the month and day where it can. Only the year matters for the query.
        dtpRegDate.Value = dtpRegDate.Value.AddYears(-1)
        Call UpdateGrid_TaxList()
    End Sub

    '차년도 버튼
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        dtpRegDate.Value = dtpRegDate.Value.AddYears(1)
        Call UpdateGrid_TaxList()
    End Sub

    '갱신버튼
    Private Sub ucRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucRefresh.Click
        Call UpdateGrid_TaxList()
    End Sub

    Private Sub ucWebView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucWebView.Click
        Call WebView()
    End Sub

    Private Sub lvAcademy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvAcademy.DoubleClick
        Call WebView()
    End Sub

    Private Sub WebView()
        ' With nothing selected there is no row to read Idx from.
        If lvAcademy.SelectedItems.Count = 0 Then Exit Sub

        Try
            ' Index 8 is the Idx column filled last in UpdateGrid_TaxList. If the column order
            ' there changes, this index must change with it.
            Dim idx As String = lvAcademy.SelectedItems(0).SubItems(8).Text
            Dim url As String = "http://www.academy-service.example/AcademyService/TaxPublish/TaxView.asp?AdminCode=" & ACADEMY_CODE & "&Idx=" & idx

            Dim ie As Object
            ' Starts Internet Explorer through late-bound COM automation. If it cannot be created,
            ' the error goes to the message box below.
            ie = CreateObject("InternetExplorer.Application")
            ie.Navigate2(url)
            ie.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    '엑셀변환
    Private Sub ucExcelOutPut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucExcelOutPut.Click
        Call ChangeExcel2(Me.lvAcademy, Me.Text)
    End Sub

    Private Sub ucClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucClose.Click
        Me.Close()
    End Sub
#End Region

End Class
