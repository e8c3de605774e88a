<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPollItem
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 dispose를 재정의합니다.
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VistaPanel2 = New VistaControls.VistaPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlAnswerText = New System.Windows.Forms.Panel()
        Me.txtAnswerText = New VistaControls.VistaBox()
        Me.pnlAnswers = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoAnswer2 = New System.Windows.Forms.RadioButton()
        Me.rdoAnswer3 = New System.Windows.Forms.RadioButton()
        Me.rdoAnswer4 = New System.Windows.Forms.RadioButton()
        Me.rdoAnswer5 = New System.Windows.Forms.RadioButton()
        Me.rdoAnswerEtc = New System.Windows.Forms.RadioButton()
        Me.rdoAnswer1 = New System.Windows.Forms.RadioButton()
        Me.txtPollQuestion = New System.Windows.Forms.Label()
        Me.txtPollNumber = New System.Windows.Forms.Label()
        Me.VistaPanel2.SuspendLayout()
        Me.pnlAnswerText.SuspendLayout()
        Me.pnlAnswers.SuspendLayout()
        Me.SuspendLayout()
        '
        'VistaPanel2
        '
        Me.VistaPanel2.Controls.Add(Me.Panel1)
        Me.VistaPanel2.Controls.Add(Me.pnlAnswerText)
        Me.VistaPanel2.Controls.Add(Me.pnlAnswers)
        Me.VistaPanel2.Controls.Add(Me.txtPollQuestion)
        Me.VistaPanel2.Controls.Add(Me.txtPollNumber)
        Me.VistaPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VistaPanel2.Location = New System.Drawing.Point(0, 0)
        Me.VistaPanel2.Name = "VistaPanel2"
        Me.VistaPanel2.Size = New System.Drawing.Size(760, 153)
        Me.VistaPanel2.Style3D = False
        Me.VistaPanel2.StyleNo = False
        Me.VistaPanel2.StyleNoOutLine = False
        Me.VistaPanel2.StyleToolBar = False
        Me.VistaPanel2.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(8, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 2)
        Me.Panel1.TabIndex = 4
        '
        'pnlAnswerText
        '
        Me.pnlAnswerText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAnswerText.BackColor = System.Drawing.Color.Transparent
        Me.pnlAnswerText.Controls.Add(Me.txtAnswerText)
        Me.pnlAnswerText.Location = New System.Drawing.Point(8, 88)
        Me.pnlAnswerText.Name = "pnlAnswerText"
        Me.pnlAnswerText.Size = New System.Drawing.Size(744, 56)
        Me.pnlAnswerText.TabIndex = 3
        '
        'txtAnswerText
        '
        Me.txtAnswerText.AcceptsReturn = True
        Me.txtAnswerText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAnswerText.Enabled = False
        Me.txtAnswerText.InputAutoComma = False
        Me.txtAnswerText.InputDecimalPoint = False
        Me.txtAnswerText.InputMinus = False
        Me.txtAnswerText.InputNumber = False
        Me.txtAnswerText.InputPlus = False
        Me.txtAnswerText.InputRequire = False
        Me.txtAnswerText.Location = New System.Drawing.Point(0, 8)
        Me.txtAnswerText.MaxLength = 400
        Me.txtAnswerText.Multiline = True
        Me.txtAnswerText.Name = "txtAnswerText"
        Me.txtAnswerText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnswerText.SetBackColorChange = True
        Me.txtAnswerText.Size = New System.Drawing.Size(744, 48)
        Me.txtAnswerText.TabIndex = 0
        Me.txtAnswerText.TextDefault = ""
        '
        'pnlAnswers
        '
        Me.pnlAnswers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAnswers.BackColor = System.Drawing.Color.Transparent
        Me.pnlAnswers.ColumnCount = 6
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.pnlAnswers.Controls.Add(Me.rdoAnswer2, 0, 0)
        Me.pnlAnswers.Controls.Add(Me.rdoAnswer3, 1, 0)
        Me.pnlAnswers.Controls.Add(Me.rdoAnswer4, 2, 0)
        Me.pnlAnswers.Controls.Add(Me.rdoAnswer5, 3, 0)
        Me.pnlAnswers.Controls.Add(Me.rdoAnswerEtc, 4, 0)
        Me.pnlAnswers.Controls.Add(Me.rdoAnswer1, 0, 0)
        Me.pnlAnswers.Location = New System.Drawing.Point(8, 64)
        Me.pnlAnswers.Name = "pnlAnswers"
        Me.pnlAnswers.RowCount = 1
        Me.pnlAnswers.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlAnswers.Size = New System.Drawing.Size(744, 24)
        Me.pnlAnswers.TabIndex = 2
        '
        'rdoAnswer2
        '
        Me.rdoAnswer2.AutoSize = True
        Me.rdoAnswer2.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswer2.Location = New System.Drawing.Point(126, 3)
        Me.rdoAnswer2.Name = "rdoAnswer2"
        Me.rdoAnswer2.Size = New System.Drawing.Size(53, 16)
        Me.rdoAnswer2.TabIndex = 1
        Me.rdoAnswer2.Text = "답변5"
        Me.rdoAnswer2.UseVisualStyleBackColor = False
        '
        'rdoAnswer3
        '
        Me.rdoAnswer3.AutoSize = True
        Me.rdoAnswer3.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswer3.Location = New System.Drawing.Point(249, 3)
        Me.rdoAnswer3.Name = "rdoAnswer3"
        Me.rdoAnswer3.Size = New System.Drawing.Size(53, 16)
        Me.rdoAnswer3.TabIndex = 2
        Me.rdoAnswer3.Text = "답변2"
        Me.rdoAnswer3.UseVisualStyleBackColor = False
        '
        'rdoAnswer4
        '
        Me.rdoAnswer4.AutoSize = True
        Me.rdoAnswer4.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswer4.Location = New System.Drawing.Point(372, 3)
        Me.rdoAnswer4.Name = "rdoAnswer4"
        Me.rdoAnswer4.Size = New System.Drawing.Size(53, 16)
        Me.rdoAnswer4.TabIndex = 3
        Me.rdoAnswer4.Text = "답변3"
        Me.rdoAnswer4.UseVisualStyleBackColor = False
        '
        'rdoAnswer5
        '
        Me.rdoAnswer5.AutoSize = True
        Me.rdoAnswer5.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswer5.Location = New System.Drawing.Point(495, 3)
        Me.rdoAnswer5.Name = "rdoAnswer5"
        Me.rdoAnswer5.Size = New System.Drawing.Size(53, 16)
        Me.rdoAnswer5.TabIndex = 4
        Me.rdoAnswer5.Text = "답변4"
        Me.rdoAnswer5.UseVisualStyleBackColor = False
        '
        'rdoAnswerEtc
        '
        Me.rdoAnswerEtc.AutoSize = True
        Me.rdoAnswerEtc.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswerEtc.Location = New System.Drawing.Point(618, 3)
        Me.rdoAnswerEtc.Name = "rdoAnswerEtc"
        Me.rdoAnswerEtc.Size = New System.Drawing.Size(103, 16)
        Me.rdoAnswerEtc.TabIndex = 5
        Me.rdoAnswerEtc.Text = "기타 직접 입력"
        Me.rdoAnswerEtc.UseVisualStyleBackColor = False
        '
        'rdoAnswer1
        '
        Me.rdoAnswer1.AutoSize = True
        Me.rdoAnswer1.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnswer1.Location = New System.Drawing.Point(3, 3)
        Me.rdoAnswer1.Name = "rdoAnswer1"
        Me.rdoAnswer1.Size = New System.Drawing.Size(53, 16)
        Me.rdoAnswer1.TabIndex = 0
        Me.rdoAnswer1.Text = "답변1"
        Me.rdoAnswer1.UseVisualStyleBackColor = False
        '
        'txtPollQuestion
        '
        Me.txtPollQuestion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPollQuestion.BackColor = System.Drawing.Color.Transparent
        Me.txtPollQuestion.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPollQuestion.Location = New System.Drawing.Point(56, 16)
        Me.txtPollQuestion.Name = "txtPollQuestion"
        Me.txtPollQuestion.Size = New System.Drawing.Size(696, 32)
        Me.txtPollQuestion.TabIndex = 1
        Me.txtPollQuestion.Text = "[질문]"
        Me.txtPollQuestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPollNumber
        '
        Me.txtPollNumber.BackColor = System.Drawing.Color.Transparent
        Me.txtPollNumber.Font = New System.Drawing.Font("굴림", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPollNumber.ForeColor = System.Drawing.Color.Red
        Me.txtPollNumber.Location = New System.Drawing.Point(16, 16)
        Me.txtPollNumber.Name = "txtPollNumber"
        Me.txtPollNumber.Size = New System.Drawing.Size(40, 32)
        Me.txtPollNumber.TabIndex = 0
        Me.txtPollNumber.Text = "1"
        Me.txtPollNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucPollItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.VistaPanel2)
        Me.Name = "ucPollItem"
        Me.Size = New System.Drawing.Size(760, 153)
        Me.VistaPanel2.ResumeLayout(False)
        Me.pnlAnswerText.ResumeLayout(False)
        Me.pnlAnswerText.PerformLayout()
        Me.pnlAnswers.ResumeLayout(False)
        Me.pnlAnswers.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend VistaPanel2 As VistaControls.VistaPanel
    Friend WithEvents txtPollQuestion As System.Windows.Forms.Label
    Friend WithEvents txtPollNumber As System.Windows.Forms.Label
    Friend WithEvents pnlAnswers As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rdoAnswerEtc As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAnswer5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAnswer4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAnswer3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAnswer1 As System.Windows.Forms.RadioButton
    Friend WithEvents pnlAnswerText As System.Windows.Forms.Panel
    Friend txtAnswerText As VistaControls.VistaBox
    Friend WithEvents rdoAnswer2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
