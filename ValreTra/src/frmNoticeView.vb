''' <summary>
''' A simple form that shows a notice's title, contents and registration date, all passed to the
''' constructor. The values are kept in fields and only copied into the text boxes when the form
''' loads.
''' </summary>
Public Class frmNoticeView

    Dim strNoticeTitle As String = ""
    Dim strNoticeContents As String = ""
    Dim strRegDate As String = ""

    Public Sub New(ByVal inNoticeTitle As String, ByVal inNoticeContents As String, ByVal inRegDate As String)
        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤 초기화 코드를 추가하세요.
        strNoticeTitle = inNoticeTitle
        strNoticeContents = inNoticeContents
        strRegDate = inRegDate

    End Sub

    Private Sub frmNoticeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNoticeTitle.Text = strNoticeTitle
        txtNoticeContents.Text = strNoticeContents
        ' The date text is parsed again and shown as yyyy-MM-dd. Text that CDate cannot parse
        ' throws during Load.
        txtRegDate.Text = CDate(strRegDate).ToString("yyyy-MM-dd")

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
