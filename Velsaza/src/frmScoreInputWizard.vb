''' <summary>
''' First step of COMMONFUNCTION.CallScoreWizard: ScoreInputType 0 enters a new test
''' (frmScoreWizardSelectExample, frmScoreWizardSelectMember), 1 picks an entered test
''' (frmScoreWizardSelectTest), 2 closes the wizard.
''' </summary>
Public Class frmScoreInputWizard

    Public ScoreInputType As Integer = 0

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If rdoNewExample.Checked Then
            ScoreInputType = 0
        ElseIf rdoTest.Checked Then
            ScoreInputType = 1
        Else
            ScoreInputType = 2
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
