<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmJobRequestList
    Inherits ValreTra.frm1MdiChildeParent

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboLevel = New System.Windows.Forms.ComboBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.btnNew = New ValreTra.NControlButtons
        Me.colIdx = New System.Windows.Forms.ColumnHeader
        Me.colTitle = New System.Windows.Forms.ColumnHeader
        Me.colFormText = New System.Windows.Forms.ColumnHeader
        Me.colLevel = New System.Windows.Forms.ColumnHeader
        Me.colStatus = New System.Windows.Forms.ColumnHeader
        Me.colWriter = New System.Windows.Forms.ColumnHeader
        Me.colRegDate = New System.Windows.Forms.ColumnHeader
        Me.pnlSearch.SuspendLayout()
        Me.VistaPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.FormattingEnabled = True
        Me.cboLevel.Location = New System.Drawing.Point(8, 16)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(80, 20)
        Me.cboLevel.TabIndex = 0
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(96, 16)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(80, 20)
        Me.cboStatus.TabIndex = 1
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.cboLevel)
        Me.pnlSearch.Controls.Add(Me.cboStatus)
        '
        'btnNew
        '
        Me.btnNew.ButtonStyle = 1
        Me.btnNew.ButtonText = "새 요청"
        Me.btnNew.Location = New System.Drawing.Point(264, 8)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(56, 32)
        Me.btnNew.TabIndex = 4
        '
        'VistaPanel1
        '
        Me.VistaPanel1.Controls.Add(Me.btnNew)
        '
        'lvList
        '
        Me.lvList.CheckBoxes = False
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colIdx, Me.colTitle, Me.colFormText, Me.colLevel, Me.colStatus, Me.colWriter, Me.colRegDate})
        '
        'colIdx
        '
        Me.colIdx.Text = "번호"
        Me.colIdx.Width = 50
        '
        'colTitle
        '
        Me.colTitle.Text = "제목"
        Me.colTitle.Width = 320
        '
        'colFormText
        '
        Me.colFormText.Text = "폼이름"
        Me.colFormText.Width = 140
        '
        'colLevel
        '
        Me.colLevel.Text = "중요도"
        Me.colLevel.Width = 70
        '
        'colStatus
        '
        Me.colStatus.Text = "상태"
        Me.colStatus.Width = 70
        '
        'colWriter
        '
        Me.colWriter.Text = "요청자"
        Me.colWriter.Width = 100
        '
        'colRegDate
        '
        Me.colRegDate.Text = "등록일"
        Me.colRegDate.Width = 130
        '
        'frmJobRequestList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Name = "frmJobRequestList"
        Me.Text = "작업 요청 목록"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.VistaPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents btnNew As ValreTra.NControlButtons
    Friend WithEvents colIdx As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFormText As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLevel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents colWriter As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRegDate As System.Windows.Forms.ColumnHeader
End Class
