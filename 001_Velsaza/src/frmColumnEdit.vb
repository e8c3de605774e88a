''' <summary>
''' Escape or Cancel closes with DialogResult.Cancel.
''' </summary>
Public Class frmColumnEdit
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Checkboxes exist, all unchecked, only after InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

#End Region

End Class
