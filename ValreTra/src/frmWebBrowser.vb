''' <summary>
''' Shows a notice or popup page (DF_NOTICE) in a window; the popups give the window's size.
''' </summary>
Public Class frmWebBrowser

    Dim strUrl As String = ""

    Public Sub New(ByVal inUrl As String)
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤 초기화 코드를 추가하세요.
        strUrl = inUrl
    End Sub

    Public Sub New(ByVal inUrl As String, ByVal intWidth As Integer, ByVal intHeight As Integer)
        Me.New(inUrl)
        Me.Size = New Size(intWidth, intHeight)
    End Sub

    Public ReadOnly Property fnGetUrl() As String
        Get
            Return strUrl
        End Get
    End Property

    Private Sub frmWebBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            webPage.Navigate(strUrl)
        Catch ex As Exception
            DF.fnErrorReportNcontrol(Me.Text, ex, strUrl)
        End Try
    End Sub

    Private Sub webPage_DocumentTitleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles webPage.DocumentTitleChanged
        If webPage.DocumentTitle.Length > 0 Then Me.Text = webPage.DocumentTitle
    End Sub
End Class
