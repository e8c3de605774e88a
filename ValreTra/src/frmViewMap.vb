''' <summary>
''' Shows two address parts and loads a map page for them in the embedded browser, choosing the page
''' by which of three radio buttons is checked. The constructor stores the addresses, Load copies
''' them into the text boxes, and ViewMap builds the URL from those text boxes. ViewMap runs again
''' when a radio button changes or Search is clicked. The zip button replaces only the first address
''' part, and the map does not refresh until ViewMap runs again.
''' </summary>
Public Class frmViewMap


    ''' <summary>
    ''' These fields are read only at Load; after that the text boxes hold the addresses.
    ''' </summary>
    Private Address1 As String = ""
    Private Address2 As String = ""
    Public Sub New(ByVal InAddr1 As String, ByVal InAddr2 As String)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가합니다.
        Address1 = InAddr1
        Address2 = InAddr2
    End Sub

    Private Sub frmViewMap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtAddress1.Text = Address1
        Me.txtAddress2.Text = Address2

        Call ViewMap()

    End Sub

    Private Sub ViewMap()
        Try
            Me.Cursor = Cursors.WaitCursor
            If rdoViewNaver.Checked = True Then
                ' This option sends the raw text as two separate parameters, while the other two
                ' options join both parts into one UTF-8 encoded Address value.
                Me.webMap.Url = New Uri("http://www.mapservice.example/MapService/Service/ClientMap.asp?Addr1=" & txtAddress1.Text & "&Addr2=" & txtAddress2.Text)
            ElseIf rdoViewDaum.Checked = True Then
                Me.webMap.Url = New Uri("http://www.mapservice.example/MapService/Service/DaumMap.asp?Address=" & DF.fnGetUrlEncodeUtf8(txtAddress1.Text & txtAddress2.Text))
            ElseIf rdoViewDaumRoad.Checked = True Then
                Me.webMap.Url = New Uri("http://www.mapservice.example/MapService/Service/DaumMap.asp?ViewDiv=R&Address=" & DF.fnGetUrlEncodeUtf8(txtAddress1.Text & txtAddress2.Text))
            End If
        Catch ex As Exception
        Finally
            ' Runs even when building the Uri throws, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' CheckedChanged fires for the button losing the check and for the one gaining it, so one
    ''' switch can call ViewMap twice.
    ''' </summary>
    Private Sub rdoViewNaver_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoViewNaver.CheckedChanged, rdoViewDaum.CheckedChanged, _
        rdoViewDaumRoad.CheckedChanged
        Call ViewMap()
    End Sub

    Private Sub btnZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZip.Click
        Try
            Using conn As New Data.SqlClient.SqlConnection(DBCONN.ConnectionString), f As New frmZip(conn, "", "", "")
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.txtAddress1.Text = f.fnGetAddress
                End If
            End Using
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Call ViewMap()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnViewDoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewDoad.Click
        ' Opens the road view through DF.fnViewWebPage instead of in webMap.
        DF.fnViewWebPage("http://www.mapservice.example/MapService/Service/DaumMap.asp?ViewDiv=R&Address=" & DF.fnGetUrlEncodeUtf8(txtAddress1.Text & txtAddress2.Text))
    End Sub
End Class
