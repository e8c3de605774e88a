<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubjectNameModify
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

   Private components As System.ComponentModel.IContainer

   Friend WithEvents grpHelp As System.Windows.Forms.GroupBox
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents lblMoveOption As System.Windows.Forms.Label
   Friend WithEvents lblSubject As System.Windows.Forms.Label
   Friend WithEvents Label7 As System.Windows.Forms.Label
   Friend WithEvents txtSourceSubject As System.Windows.Forms.Label
   Friend WithEvents txtTargetSubject As System.Windows.Forms.TextBox
   Friend WithEvents btnOK As System.Windows.Forms.Button
   Friend WithEvents btnCancel As System.Windows.Forms.Button
   Friend WithEvents txtSmsLength As System.Windows.Forms.Label
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubjectNameModify))
      Me.grpHelp = New System.Windows.Forms.GroupBox
      Me.txtTargetSubject = New System.Windows.Forms.TextBox
      Me.txtSourceSubject = New System.Windows.Forms.Label
      Me.Label2 = New System.Windows.Forms.Label
      Me.lblMoveOption = New System.Windows.Forms.Label
      Me.lblSubject = New System.Windows.Forms.Label
      Me.Label7 = New System.Windows.Forms.Label
      Me.txtSmsLength = New System.Windows.Forms.Label
      Me.btnOK = New System.Windows.Forms.Button
      Me.btnCancel = New System.Windows.Forms.Button
      Me.grpHelp.SuspendLayout()
      Me.SuspendLayout()
      '
      'grpHelp
      '
      Me.grpHelp.Controls.Add(Me.txtTargetSubject)
      Me.grpHelp.Controls.Add(Me.txtSourceSubject)
      Me.grpHelp.Controls.Add(Me.Label2)
      Me.grpHelp.Controls.Add(Me.lblMoveOption)
      Me.grpHelp.Controls.Add(Me.lblSubject)
      Me.grpHelp.Controls.Add(Me.Label7)
      Me.grpHelp.Controls.Add(Me.txtSmsLength)
      Me.grpHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
      Me.grpHelp.Location = New System.Drawing.Point(8, 8)
      Me.grpHelp.Name = "grpHelp"
      Me.grpHelp.Size = New System.Drawing.Size(456, 152)
      Me.grpHelp.TabIndex = 0
      Me.grpHelp.TabStop = False
      Me.grpHelp.Text = "수업명 수정"
      '
      'txtTargetSubject
      '
      Me.txtTargetSubject.Location = New System.Drawing.Point(128, 113)
      Me.txtTargetSubject.MaxLength = 80
      Me.txtTargetSubject.Name = "txtTargetSubject"
      Me.txtTargetSubject.Size = New System.Drawing.Size(224, 21)
      Me.txtTargetSubject.TabIndex = 5
      '
      'txtSourceSubject
      '
      Me.txtSourceSubject.Location = New System.Drawing.Point(128, 80)
      Me.txtSourceSubject.Name = "txtSourceSubject"
      Me.txtSourceSubject.Size = New System.Drawing.Size(312, 23)
      Me.txtSourceSubject.TabIndex = 3
      Me.txtSourceSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'Label2
      '
      Me.Label2.ForeColor = System.Drawing.Color.Black
      Me.Label2.Location = New System.Drawing.Point(16, 24)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(424, 23)
      Me.Label2.TabIndex = 0
      Me.Label2.Text = "선택한 수업명 수정 하시겠습니까?"
      Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblMoveOption
      '
      Me.lblMoveOption.Location = New System.Drawing.Point(16, 112)
      Me.lblMoveOption.Name = "lblMoveOption"
      Me.lblMoveOption.Size = New System.Drawing.Size(100, 23)
      Me.lblMoveOption.TabIndex = 4
      Me.lblMoveOption.Text = "변경할 수업명:"
      Me.lblMoveOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'lblSubject
      '
      Me.lblSubject.Location = New System.Drawing.Point(16, 80)
      Me.lblSubject.Name = "lblSubject"
      Me.lblSubject.Size = New System.Drawing.Size(100, 23)
      Me.lblSubject.TabIndex = 2
      Me.lblSubject.Text = "현재 수업명:"
      Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'Label7
      '
      Me.Label7.ForeColor = System.Drawing.Color.Red
      Me.Label7.Location = New System.Drawing.Point(16, 48)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(424, 23)
      Me.Label7.TabIndex = 1
      Me.Label7.Text = "과거의 기록 항목 및 납부 내역등 모든 자료가 수정되니 주의하여 주십니요."
      Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      '
      'txtSmsLength
      '
      Me.txtSmsLength.BackColor = System.Drawing.Color.Transparent
      Me.txtSmsLength.ForeColor = System.Drawing.Color.Green
      Me.txtSmsLength.Location = New System.Drawing.Point(352, 115)
      Me.txtSmsLength.Name = "txtSmsLength"
      Me.txtSmsLength.Size = New System.Drawing.Size(88, 16)
      Me.txtSmsLength.TabIndex = 109
      Me.txtSmsLength.Text = "0 / 80 Bytes"
      Me.txtSmsLength.TextAlign = System.Drawing.ContentAlignment.BottomRight
      '
      'btnOK
      '
      Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
      Me.btnOK.Location = New System.Drawing.Point(280, 168)
      Me.btnOK.Name = "btnOK"
      Me.btnOK.Size = New System.Drawing.Size(88, 24)
      Me.btnOK.TabIndex = 1
      Me.btnOK.Text = "확인"
      '
      'btnCancel
      '
      Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
      Me.btnCancel.Location = New System.Drawing.Point(376, 168)
      Me.btnCancel.Name = "btnCancel"
      Me.btnCancel.Size = New System.Drawing.Size(88, 24)
      Me.btnCancel.TabIndex = 2
      Me.btnCancel.Text = "취소"
      '
      'frmSubjectNameModify
      '
      Me.AcceptButton = Me.btnOK
      Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
      Me.CancelButton = Me.btnCancel
      Me.ClientSize = New System.Drawing.Size(474, 200)
      Me.Controls.Add(Me.btnOK)
      Me.Controls.Add(Me.btnCancel)
      Me.Controls.Add(Me.grpHelp)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmSubjectNameModify"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "수업명 수정"
      Me.grpHelp.ResumeLayout(False)
      Me.grpHelp.PerformLayout()
      Me.ResumeLayout(False)

   End Sub
End Class
