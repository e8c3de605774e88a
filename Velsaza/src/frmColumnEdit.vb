''' <summary>
''' Restores each checkbox's ticked state from DBCONN.rk when the form loads and writes every state
''' back under the same key when OK is pressed. ColumnChecks supplies the same checkbox list to both
''' handlers, so saving and loading always agree on the keys.
''' </summary>
Public Class frmColumnEdit
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' 항목 체크 상태는 rk의 "ColumnEdit_" + 체크상자 이름에 저장된다(처음에는 모두 보임).
    ''' </summary>
    Private Sub frmColumnEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each chk As CheckBox In ColumnChecks()
            chk.Checked = CBool(DBCONN.rk.GetValue("ColumnEdit_" & chk.Name, True))
        Next
    End Sub

    ''' <summary>
    ''' Searches exactly one level down, so only checkboxes that sit directly inside a top-level
    ''' control of the form are returned.
    ''' </summary>
    Friend Function ColumnChecks() As List(Of CheckBox)
        Dim l As New List(Of CheckBox)
        For Each grp As Control In Me.Controls
            For Each c As Control In grp.Controls
                If TypeOf c Is CheckBox Then l.Add(CType(c, CheckBox))
            Next
        Next
        Return l
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        For Each chk As CheckBox In ColumnChecks()
            DBCONN.rk.SetValue("ColumnEdit_" & chk.Name, chk.Checked)
        Next
        ' Setting DialogResult closes a modal form and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
