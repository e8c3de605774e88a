Public Class frmAllControl
    Inherits System.Windows.Forms.Form

#Region  " Windows 폼 디자이너 생성 코드 "

    ''' <summary>
    ''' Controls exist only after InitializeComponent runs, so add setup code below it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '이 호출은 Windows 폼 디자이너에 필요합니다.
        InitializeComponent()

        '초기화 코드
    End Sub

#End Region

End Class
