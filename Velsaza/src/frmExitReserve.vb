''' <summary>
''' The exit reservation (mnuExitReserve): whether the program ends by itself, at which time, and
''' whether the computer is switched off too. The main window keeps the choice and its Timer acts on it.
''' </summary>
Public Class frmExitReserve

    Private Sub chkReserve_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReserve.CheckedChanged, MyBase.Load
        dtpTime.Enabled = chkReserve.Checked
        chkSystem.Enabled = chkReserve.Checked
    End Sub
End Class
