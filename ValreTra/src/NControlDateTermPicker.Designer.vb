<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlDateTermPicker
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 데 사용되는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너의 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NControlDateTermPicker))
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.btnViewTermTF = New NControlMiniButton
        Me.btnPrev = New NControlMiniButton
        Me.btnNext = New NControlMiniButton
        Me.btnToday = New NControlMiniButton
        Me.SuspendLayout()
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpStartDate.CustomFormat = "yyyy-MM-dd"
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartDate.Location = New System.Drawing.Point(0, 0)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(96, 21)
        Me.dtpStartDate.TabIndex = 4
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpEndDate.CustomFormat = "~yy년 MM월 dd일"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(95, 0)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(118, 21)
        Me.dtpEndDate.TabIndex = 8
        '
        'btnViewTermTF
        '
        Me.btnViewTermTF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewTermTF.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewTermTF.BackgroundImage = CType(resources.GetObject("btnViewTermTF.BackgroundImage"), System.Drawing.Image)
        Me.btnViewTermTF.ButtonEnabled = True
        Me.btnViewTermTF.ButtonType = 20
        Me.btnViewTermTF.ButtonType2 = NControlMiniButton.ButonTypeText.TypeTerm
        Me.btnViewTermTF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnViewTermTF.Location = New System.Drawing.Point(212, 0)
        Me.btnViewTermTF.Name = "btnViewTermTF"
        Me.btnViewTermTF.Size = New System.Drawing.Size(40, 21)
        Me.btnViewTermTF.TabIndex = 9
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.ButtonEnabled = True
        Me.btnPrev.ButtonType = 1
        Me.btnPrev.ButtonType2 = NControlMiniButton.ButonTypeText.TypePrev
        Me.btnPrev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrev.Location = New System.Drawing.Point(95, 0)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(40, 21)
        Me.btnPrev.TabIndex = 5
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.ButtonEnabled = True
        Me.btnNext.ButtonType = 2
        Me.btnNext.ButtonType2 = NControlMiniButton.ButonTypeText.TypeNext
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Location = New System.Drawing.Point(134, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 21)
        Me.btnNext.TabIndex = 6
        '
        'btnToday
        '
        Me.btnToday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnToday.BackColor = System.Drawing.SystemColors.Control
        Me.btnToday.BackgroundImage = CType(resources.GetObject("btnToday.BackgroundImage"), System.Drawing.Image)
        Me.btnToday.ButtonEnabled = True
        Me.btnToday.ButtonType = 3
        Me.btnToday.ButtonType2 = NControlMiniButton.ButonTypeText.TypeToday
        Me.btnToday.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnToday.Location = New System.Drawing.Point(173, 0)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(40, 21)
        Me.btnToday.TabIndex = 7
        '
        'NControlDateTermPicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.btnViewTermTF)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnToday)
        Me.Controls.Add(Me.btnPrev)
        Me.Name = "NControlDateTermPicker"
        Me.Size = New System.Drawing.Size(252, 21)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnPrev As NControlMiniButton
    Friend WithEvents btnNext As NControlMiniButton
    Friend WithEvents btnToday As NControlMiniButton
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnViewTermTF As NControlMiniButton

End Class
