<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblAcademy As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProduct = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblAcademy = New System.Windows.Forms.Label
        Me.lblUser = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblProduct
        '
        Me.lblProduct.Location = New System.Drawing.Point(20, 20)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(320, 24)
        Me.lblProduct.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(20, 52)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(320, 20)
        Me.lblVersion.TabIndex = 1
        '
        'lblAcademy
        '
        Me.lblAcademy.Location = New System.Drawing.Point(20, 76)
        Me.lblAcademy.Name = "lblAcademy"
        Me.lblAcademy.Size = New System.Drawing.Size(320, 20)
        Me.lblAcademy.TabIndex = 2
        '
        'lblUser
        '
        Me.lblUser.Location = New System.Drawing.Point(20, 100)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(320, 20)
        Me.lblUser.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(265, 160)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "확인"
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        '
        'frmInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.lblAcademy)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblProduct)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmInfo"
        Me.Text = "프로그램 정보"
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnOK
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
