<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnEdit
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents chkEndDateTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkEndDivTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddEtc3TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddEtc2TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddEtc1TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddress2TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddress1TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkZipTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobile2TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobile1TF As System.Windows.Forms.CheckBox
    Friend WithEvents chkTelTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkRegDateTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkGradeTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSchoolNameTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkJobTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSchoolDivTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkEduCardTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkLevelTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkNicknameTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkLunarTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkBirthTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSexTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkJuminTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatusTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkNameTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkCodeTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkPayDateTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkPriceTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkClassTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkTeacherTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubjectTF As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkPointTF As System.Windows.Forms.CheckBox
    Friend WithEvents chkUncollectTF As System.Windows.Forms.CheckBox

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmColumnEdit))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkEndDateTF = New System.Windows.Forms.CheckBox
        Me.chkEndDivTF = New System.Windows.Forms.CheckBox
        Me.chkAddEtc3TF = New System.Windows.Forms.CheckBox
        Me.chkAddEtc2TF = New System.Windows.Forms.CheckBox
        Me.chkAddEtc1TF = New System.Windows.Forms.CheckBox
        Me.chkAddress2TF = New System.Windows.Forms.CheckBox
        Me.chkAddress1TF = New System.Windows.Forms.CheckBox
        Me.chkZipTF = New System.Windows.Forms.CheckBox
        Me.chkMobile2TF = New System.Windows.Forms.CheckBox
        Me.chkMobile1TF = New System.Windows.Forms.CheckBox
        Me.chkTelTF = New System.Windows.Forms.CheckBox
        Me.chkRegDateTF = New System.Windows.Forms.CheckBox
        Me.chkGradeTF = New System.Windows.Forms.CheckBox
        Me.chkSchoolNameTF = New System.Windows.Forms.CheckBox
        Me.chkJobTF = New System.Windows.Forms.CheckBox
        Me.chkSchoolDivTF = New System.Windows.Forms.CheckBox
        Me.chkEduCardTF = New System.Windows.Forms.CheckBox
        Me.chkLevelTF = New System.Windows.Forms.CheckBox
        Me.chkNicknameTF = New System.Windows.Forms.CheckBox
        Me.chkLunarTF = New System.Windows.Forms.CheckBox
        Me.chkBirthTF = New System.Windows.Forms.CheckBox
        Me.chkSexTF = New System.Windows.Forms.CheckBox
        Me.chkJuminTF = New System.Windows.Forms.CheckBox
        Me.chkStatusTF = New System.Windows.Forms.CheckBox
        Me.chkNameTF = New System.Windows.Forms.CheckBox
        Me.chkCodeTF = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkPayDateTF = New System.Windows.Forms.CheckBox
        Me.chkPriceTF = New System.Windows.Forms.CheckBox
        Me.chkClassTF = New System.Windows.Forms.CheckBox
        Me.chkTeacherTF = New System.Windows.Forms.CheckBox
        Me.chkSubjectTF = New System.Windows.Forms.CheckBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.chkPointTF = New System.Windows.Forms.CheckBox
        Me.chkUncollectTF = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkEndDateTF)
        Me.GroupBox1.Controls.Add(Me.chkEndDivTF)
        Me.GroupBox1.Controls.Add(Me.chkAddEtc3TF)
        Me.GroupBox1.Controls.Add(Me.chkAddEtc2TF)
        Me.GroupBox1.Controls.Add(Me.chkAddEtc1TF)
        Me.GroupBox1.Controls.Add(Me.chkAddress2TF)
        Me.GroupBox1.Controls.Add(Me.chkAddress1TF)
        Me.GroupBox1.Controls.Add(Me.chkZipTF)
        Me.GroupBox1.Controls.Add(Me.chkMobile2TF)
        Me.GroupBox1.Controls.Add(Me.chkMobile1TF)
        Me.GroupBox1.Controls.Add(Me.chkTelTF)
        Me.GroupBox1.Controls.Add(Me.chkRegDateTF)
        Me.GroupBox1.Controls.Add(Me.chkGradeTF)
        Me.GroupBox1.Controls.Add(Me.chkSchoolNameTF)
        Me.GroupBox1.Controls.Add(Me.chkJobTF)
        Me.GroupBox1.Controls.Add(Me.chkSchoolDivTF)
        Me.GroupBox1.Controls.Add(Me.chkEduCardTF)
        Me.GroupBox1.Controls.Add(Me.chkLevelTF)
        Me.GroupBox1.Controls.Add(Me.chkNicknameTF)
        Me.GroupBox1.Controls.Add(Me.chkLunarTF)
        Me.GroupBox1.Controls.Add(Me.chkBirthTF)
        Me.GroupBox1.Controls.Add(Me.chkSexTF)
        Me.GroupBox1.Controls.Add(Me.chkJuminTF)
        Me.GroupBox1.Controls.Add(Me.chkStatusTF)
        Me.GroupBox1.Controls.Add(Me.chkNameTF)
        Me.GroupBox1.Controls.Add(Me.chkCodeTF)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 288)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "항목 선택"
        '
        'chkEndDateTF
        '
        Me.chkEndDateTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndDateTF.Location = New System.Drawing.Point(376, 88)
        Me.chkEndDateTF.Name = "chkEndDateTF"
        Me.chkEndDateTF.TabIndex = 23
        Me.chkEndDateTF.Text = "퇴원일자"
        '
        'chkEndDivTF
        '
        Me.chkEndDivTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEndDivTF.Location = New System.Drawing.Point(376, 56)
        Me.chkEndDivTF.Name = "chkEndDivTF"
        Me.chkEndDivTF.TabIndex = 22
        Me.chkEndDivTF.Text = "퇴원분류"
        '
        'chkAddEtc3TF
        '
        Me.chkAddEtc3TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddEtc3TF.Location = New System.Drawing.Point(376, 184)
        Me.chkAddEtc3TF.Name = "chkAddEtc3TF"
        Me.chkAddEtc3TF.TabIndex = 26
        Me.chkAddEtc3TF.Text = "추가3"
        '
        'chkAddEtc2TF
        '
        Me.chkAddEtc2TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddEtc2TF.Location = New System.Drawing.Point(376, 152)
        Me.chkAddEtc2TF.Name = "chkAddEtc2TF"
        Me.chkAddEtc2TF.TabIndex = 25
        Me.chkAddEtc2TF.Text = "추가2"
        '
        'chkAddEtc1TF
        '
        Me.chkAddEtc1TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddEtc1TF.Location = New System.Drawing.Point(376, 120)
        Me.chkAddEtc1TF.Name = "chkAddEtc1TF"
        Me.chkAddEtc1TF.TabIndex = 24
        Me.chkAddEtc1TF.Text = "추가1"
        '
        'chkAddress2TF
        '
        Me.chkAddress2TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddress2TF.Location = New System.Drawing.Point(256, 248)
        Me.chkAddress2TF.Name = "chkAddress2TF"
        Me.chkAddress2TF.TabIndex = 21
        Me.chkAddress2TF.Text = "주소2"
        '
        'chkAddress1TF
        '
        Me.chkAddress1TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddress1TF.Location = New System.Drawing.Point(256, 216)
        Me.chkAddress1TF.Name = "chkAddress1TF"
        Me.chkAddress1TF.TabIndex = 20
        Me.chkAddress1TF.Text = "주소1"
        '
        'chkZipTF
        '
        Me.chkZipTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkZipTF.Location = New System.Drawing.Point(256, 184)
        Me.chkZipTF.Name = "chkZipTF"
        Me.chkZipTF.TabIndex = 19
        Me.chkZipTF.Text = "우편번호"
        '
        'chkMobile2TF
        '
        Me.chkMobile2TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMobile2TF.Location = New System.Drawing.Point(256, 152)
        Me.chkMobile2TF.Name = "chkMobile2TF"
        Me.chkMobile2TF.TabIndex = 18
        Me.chkMobile2TF.Text = "학부모전화"
        '
        'chkMobile1TF
        '
        Me.chkMobile1TF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkMobile1TF.Location = New System.Drawing.Point(256, 120)
        Me.chkMobile1TF.Name = "chkMobile1TF"
        Me.chkMobile1TF.TabIndex = 17
        Me.chkMobile1TF.Text = "휴대전화"
        '
        'chkTelTF
        '
        Me.chkTelTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTelTF.Location = New System.Drawing.Point(256, 88)
        Me.chkTelTF.Name = "chkTelTF"
        Me.chkTelTF.TabIndex = 16
        Me.chkTelTF.Text = "전화번호"
        '
        'chkRegDateTF
        '
        Me.chkRegDateTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRegDateTF.Location = New System.Drawing.Point(256, 56)
        Me.chkRegDateTF.Name = "chkRegDateTF"
        Me.chkRegDateTF.TabIndex = 15
        Me.chkRegDateTF.Text = "등록일자"
        '
        'chkGradeTF
        '
        Me.chkGradeTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkGradeTF.Location = New System.Drawing.Point(136, 248)
        Me.chkGradeTF.Name = "chkGradeTF"
        Me.chkGradeTF.TabIndex = 14
        Me.chkGradeTF.Text = "학년"
        '
        'chkSchoolNameTF
        '
        Me.chkSchoolNameTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSchoolNameTF.Location = New System.Drawing.Point(136, 216)
        Me.chkSchoolNameTF.Name = "chkSchoolNameTF"
        Me.chkSchoolNameTF.TabIndex = 13
        Me.chkSchoolNameTF.Text = "학교"
        '
        'chkJobTF
        '
        Me.chkJobTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkJobTF.Location = New System.Drawing.Point(136, 184)
        Me.chkJobTF.Name = "chkJobTF"
        Me.chkJobTF.TabIndex = 12
        Me.chkJobTF.Text = "직업"
        '
        'chkSchoolDivTF
        '
        Me.chkSchoolDivTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSchoolDivTF.Location = New System.Drawing.Point(136, 152)
        Me.chkSchoolDivTF.Name = "chkSchoolDivTF"
        Me.chkSchoolDivTF.TabIndex = 11
        Me.chkSchoolDivTF.Text = "학생구분"
        '
        'chkEduCardTF
        '
        Me.chkEduCardTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkEduCardTF.Location = New System.Drawing.Point(136, 120)
        Me.chkEduCardTF.Name = "chkEduCardTF"
        Me.chkEduCardTF.TabIndex = 10
        Me.chkEduCardTF.Text = "출입카드"
        '
        'chkLevelTF
        '
        Me.chkLevelTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLevelTF.Location = New System.Drawing.Point(136, 88)
        Me.chkLevelTF.Name = "chkLevelTF"
        Me.chkLevelTF.TabIndex = 9
        Me.chkLevelTF.Text = "학생등급"
        '
        'chkNicknameTF
        '
        Me.chkNicknameTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNicknameTF.Location = New System.Drawing.Point(136, 56)
        Me.chkNicknameTF.Name = "chkNicknameTF"
        Me.chkNicknameTF.TabIndex = 8
        Me.chkNicknameTF.Text = "별칭"
        '
        'chkLunarTF
        '
        Me.chkLunarTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLunarTF.Location = New System.Drawing.Point(16, 248)
        Me.chkLunarTF.Name = "chkLunarTF"
        Me.chkLunarTF.TabIndex = 7
        Me.chkLunarTF.Text = "양음표시"
        '
        'chkBirthTF
        '
        Me.chkBirthTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBirthTF.Location = New System.Drawing.Point(16, 216)
        Me.chkBirthTF.Name = "chkBirthTF"
        Me.chkBirthTF.TabIndex = 6
        Me.chkBirthTF.Text = "생일"
        '
        'chkSexTF
        '
        Me.chkSexTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSexTF.Location = New System.Drawing.Point(16, 184)
        Me.chkSexTF.Name = "chkSexTF"
        Me.chkSexTF.TabIndex = 5
        Me.chkSexTF.Text = "성별"
        '
        'chkJuminTF
        '
        Me.chkJuminTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkJuminTF.Location = New System.Drawing.Point(16, 152)
        Me.chkJuminTF.Name = "chkJuminTF"
        Me.chkJuminTF.TabIndex = 4
        Me.chkJuminTF.Text = "주민등록번호"
        '
        'chkStatusTF
        '
        Me.chkStatusTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkStatusTF.Location = New System.Drawing.Point(16, 120)
        Me.chkStatusTF.Name = "chkStatusTF"
        Me.chkStatusTF.TabIndex = 3
        Me.chkStatusTF.Text = "등록상태"
        '
        'chkNameTF
        '
        Me.chkNameTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkNameTF.Location = New System.Drawing.Point(16, 88)
        Me.chkNameTF.Name = "chkNameTF"
        Me.chkNameTF.TabIndex = 2
        Me.chkNameTF.Text = "학생명"
        '
        'chkCodeTF
        '
        Me.chkCodeTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCodeTF.Location = New System.Drawing.Point(16, 56)
        Me.chkCodeTF.Name = "chkCodeTF"
        Me.chkCodeTF.TabIndex = 1
        Me.chkCodeTF.Text = "학생번호"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(568, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "수강생 리스트에 표시될 항목을 선택하여 주세요."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPayDateTF)
        Me.GroupBox2.Controls.Add(Me.chkPriceTF)
        Me.GroupBox2.Controls.Add(Me.chkClassTF)
        Me.GroupBox2.Controls.Add(Me.chkTeacherTF)
        Me.GroupBox2.Controls.Add(Me.chkSubjectTF)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 96)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "수강 정보"
        '
        'chkPayDateTF
        '
        Me.chkPayDateTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPayDateTF.Location = New System.Drawing.Point(256, 24)
        Me.chkPayDateTF.Name = "chkPayDateTF"
        Me.chkPayDateTF.TabIndex = 4
        Me.chkPayDateTF.Text = "다음납부일"
        '
        'chkPriceTF
        '
        Me.chkPriceTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPriceTF.Location = New System.Drawing.Point(136, 56)
        Me.chkPriceTF.Name = "chkPriceTF"
        Me.chkPriceTF.TabIndex = 3
        Me.chkPriceTF.Text = "수강료"
        '
        'chkClassTF
        '
        Me.chkClassTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkClassTF.Location = New System.Drawing.Point(136, 24)
        Me.chkClassTF.Name = "chkClassTF"
        Me.chkClassTF.TabIndex = 2
        Me.chkClassTF.Text = "강의실"
        '
        'chkTeacherTF
        '
        Me.chkTeacherTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkTeacherTF.Location = New System.Drawing.Point(16, 56)
        Me.chkTeacherTF.Name = "chkTeacherTF"
        Me.chkTeacherTF.TabIndex = 1
        Me.chkTeacherTF.Text = "선생님"
        '
        'chkSubjectTF
        '
        Me.chkSubjectTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkSubjectTF.Location = New System.Drawing.Point(16, 24)
        Me.chkSubjectTF.Name = "chkSubjectTF"
        Me.chkSubjectTF.TabIndex = 0
        Me.chkSubjectTF.Text = "수강과목"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Location = New System.Drawing.Point(424, 480)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 24)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "확인"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Location = New System.Drawing.Point(520, 480)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취소"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkPointTF)
        Me.GroupBox3.Controls.Add(Me.chkUncollectTF)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 408)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 64)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "기타"
        '
        'chkPointTF
        '
        Me.chkPointTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPointTF.Location = New System.Drawing.Point(136, 24)
        Me.chkPointTF.Name = "chkPointTF"
        Me.chkPointTF.TabIndex = 1
        Me.chkPointTF.Text = "포인트"
        '
        'chkUncollectTF
        '
        Me.chkUncollectTF.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkUncollectTF.Location = New System.Drawing.Point(16, 24)
        Me.chkUncollectTF.Name = "chkUncollectTF"
        Me.chkUncollectTF.TabIndex = 0
        Me.chkUncollectTF.Text = "미납금"
        '
        'frmColumnEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(618, 512)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColumnEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "항목 편집"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
