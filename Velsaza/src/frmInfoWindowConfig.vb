''' <summary>
''' The info panel's settings (its config icon): which sections stay open. The choice is kept in
''' the registry (OpenWin*) and applied to the main window at once.
''' </summary>
Public Class frmInfoWindowConfig

    Private Sub frmInfoWindowConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkToday.Checked = CBool(DBCONN.rk.GetValue("OpenWinToday", True))
        chkNotice.Checked = CBool(DBCONN.rk.GetValue("OpenWinNotice", True))
        chkMember.Checked = CBool(DBCONN.rk.GetValue("OpenWinMember", True))
        chkNews.Checked = CBool(DBCONN.rk.GetValue("OpenWinNews", True))
        chkMemo.Checked = CBool(DBCONN.rk.GetValue("OpenWinMemo", True))
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DBCONN.rk.SetValue("OpenWinToday", chkToday.Checked)
        DBCONN.rk.SetValue("OpenWinNotice", chkNotice.Checked)
        DBCONN.rk.SetValue("OpenWinMember", chkMember.Checked)
        DBCONN.rk.SetValue("OpenWinNews", chkNews.Checked)
        DBCONN.rk.SetValue("OpenWinMemo", chkMemo.Checked)
        For Each f As Form In Application.OpenForms
            If TypeOf f Is frmMainMDI Then CType(f, frmMainMDI).ApplyInfoWindowSettings()
        Next
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
