''' <summary>
''' The program's update notes (VelsazaSolution..Program_UpdateInfo through ValreTra's ucUpdateList);
''' the selected note shows below in ucUpdateInfoDetail.
''' </summary>
Public Class frmUpdateInfo

    ''' <summary>The list runs its first query when it loads, before this form's Load: its filter is set here.</summary>
    Public Sub New()
        InitializeComponent()
        dtpStart.Value = Today.AddMonths(-6)
        dtpEnd.Value = Today
        ucList.fnSetProgramName = Application.ProductName
        ucList.fnSetStartDate = dtpStart.Value
        ucList.fnSetEndDate = dtpEnd.Value
        ucList.fnSetUserID = VARS.LOGIN_USER_ID
    End Sub

    Private Sub frmUpdateInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        COMMONFUNCTION.fnAddWorking("[실행] " & Me.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ucList.fnSetStartDate = dtpStart.Value
        ucList.fnSetEndDate = dtpEnd.Value
        ucList.fnRefresh()
    End Sub

    Private Sub ucList_SelectedIndexChanged() Handles ucList.SelectedIndexChanged
        ucDetail.fnSetIdx = ucList.fnGetIdx
        ucDetail.fnRefresh()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
