<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberScheduleAdd
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpSchedule As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtScheduleContents As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblColorType6 As System.Windows.Forms.Label
    Friend WithEvents lblColorType5 As System.Windows.Forms.Label
    Friend WithEvents lblColorType4 As System.Windows.Forms.Label
    Friend WithEvents lblColorType3 As System.Windows.Forms.Label
    Friend WithEvents lblColorType2 As System.Windows.Forms.Label
    Friend WithEvents lblColorType1 As System.Windows.Forms.Label
    Friend WithEvents svImportant As ValreTra.NControlStarValue
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnRemoveSchedule As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMemberScheduleAdd))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblColorType6 = New System.Windows.Forms.Label()
        Me.lblColorType5 = New System.Windows.Forms.Label()
        Me.lblColorType4 = New System.Windows.Forms.Label()
        Me.lblColorType3 = New System.Windows.Forms.Label()
        Me.lblColorType2 = New System.Windows.Forms.Label()
        Me.lblColorType1 = New System.Windows.Forms.Label()
        Me.svImportant = New ValreTra.NControlStarValue()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtScheduleContents = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpSchedule = New System.Windows.Forms.DateTimePicker()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnRemoveSchedule = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnNext)
        Me.GroupBox1.Controls.Add(Me.btnPrev)
        Me.GroupBox1.Controls.Add(Me.lblColorType6)
        Me.GroupBox1.Controls.Add(Me.lblColorType5)
        Me.GroupBox1.Controls.Add(Me.lblColorType4)
        Me.GroupBox1.Controls.Add(Me.lblColorType3)
        Me.GroupBox1.Controls.Add(Me.lblColorType2)
        Me.GroupBox1.Controls.Add(Me.lblColorType1)
        Me.GroupBox1.Controls.Add(Me.svImportant)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtScheduleContents)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpSchedule)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(584, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "주간 일정 정보"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Location = New System.Drawing.Point(352, 23)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 98
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrev.Location = New System.Drawing.Point(304, 23)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnPrev.TabIndex = 97
        '
        'lblColorType6
        '
        Me.lblColorType6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblColorType6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType6.Location = New System.Drawing.Point(288, 200)
        Me.lblColorType6.Name = "lblColorType6"
        Me.lblColorType6.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType6.TabIndex = 10
        Me.lblColorType6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorType5
        '
        Me.lblColorType5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblColorType5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType5.Location = New System.Drawing.Point(256, 200)
        Me.lblColorType5.Name = "lblColorType5"
        Me.lblColorType5.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType5.TabIndex = 9
        Me.lblColorType5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorType4
        '
        Me.lblColorType4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblColorType4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType4.Location = New System.Drawing.Point(224, 200)
        Me.lblColorType4.Name = "lblColorType4"
        Me.lblColorType4.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType4.TabIndex = 8
        Me.lblColorType4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorType3
        '
        Me.lblColorType3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblColorType3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType3.Location = New System.Drawing.Point(192, 200)
        Me.lblColorType3.Name = "lblColorType3"
        Me.lblColorType3.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType3.TabIndex = 7
        Me.lblColorType3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorType2
        '
        Me.lblColorType2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblColorType2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType2.Location = New System.Drawing.Point(160, 200)
        Me.lblColorType2.Name = "lblColorType2"
        Me.lblColorType2.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType2.TabIndex = 6
        Me.lblColorType2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorType1
        '
        Me.lblColorType1.BackColor = System.Drawing.Color.White
        Me.lblColorType1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorType1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblColorType1.Location = New System.Drawing.Point(128, 200)
        Me.lblColorType1.Name = "lblColorType1"
        Me.lblColorType1.Size = New System.Drawing.Size(24, 23)
        Me.lblColorType1.TabIndex = 5
        Me.lblColorType1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'svImportant
        '
        Me.svImportant.Location = New System.Drawing.Point(128, 231)
        Me.svImportant.Name = "svImportant"
        Me.svImportant.Size = New System.Drawing.Size(152, 24)
        Me.svImportant.TabIndex = 12
        Me.svImportant.Tag = ""
        Me.svImportant.Value = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "중요도:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "배경색상:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtScheduleContents
        '
        Me.txtScheduleContents.AcceptsReturn = True
        Me.txtScheduleContents.Location = New System.Drawing.Point(128, 56)
        Me.txtScheduleContents.MaxLength = 300
        Me.txtScheduleContents.Multiline = True
        Me.txtScheduleContents.Name = "txtScheduleContents"
        Me.txtScheduleContents.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtScheduleContents.Size = New System.Drawing.Size(440, 136)
        Me.txtScheduleContents.TabIndex = 3
        Me.txtScheduleContents.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "일정내용:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "일정일자:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpSchedule
        '
        Me.dtpSchedule.CustomFormat = "yyyy년 MM월 dd일"
        Me.dtpSchedule.Location = New System.Drawing.Point(128, 25)
        Me.dtpSchedule.Name = "dtpSchedule"
        Me.dtpSchedule.Size = New System.Drawing.Size(168, 21)
        Me.dtpSchedule.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(408, 288)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(504, 288)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "창 닫기"
        '
        'btnRemoveSchedule
        '
        Me.btnRemoveSchedule.Enabled = False
        Me.btnRemoveSchedule.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveSchedule.Location = New System.Drawing.Point(312, 288)
        Me.btnRemoveSchedule.Name = "btnRemoveSchedule"
        Me.btnRemoveSchedule.Size = New System.Drawing.Size(88, 24)
        Me.btnRemoveSchedule.TabIndex = 3
        Me.btnRemoveSchedule.Text = "일정삭제"
        '
        'frmMemberScheduleAdd
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(602, 320)
        Me.Controls.Add(Me.btnRemoveSchedule)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMemberScheduleAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "일정 추가"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
