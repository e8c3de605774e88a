<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMStaMember
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents cboDiv As System.Windows.Forms.ComboBox
    Friend WithEvents btnAttendNext As System.Windows.Forms.Button
    Friend WithEvents btnAttendPrev As System.Windows.Forms.Button
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dsData As System.Data.DataSet
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents dtMonthlyData As System.Data.DataTable
    Friend WithEvents pbGraph As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents dtIncome As System.Data.DataTable
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents ucRefresh As ValreTra.NControlButtons
    Friend WithEvents ucClose As ValreTra.NControlButtons
    Friend WithEvents DataColumn23 As System.Data.DataColumn

    Private components As System.ComponentModel.IContainer

    'Windows Form 디자이너에 필요합니다.
    '주의: 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMStaMember))
        Me.Line = New System.Windows.Forms.Label
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.btnAttendNext = New System.Windows.Forms.Button
        Me.btnAttendPrev = New System.Windows.Forms.Button
        Me.cboDiv = New System.Windows.Forms.ComboBox
        Me.ucClose = New ValreTra.NControlButtons
        Me.ucRefresh = New ValreTra.NControlButtons
        Me.pbGraph = New System.Windows.Forms.PictureBox
        Me.dsData = New System.Data.DataSet
        Me.dtMonthlyData = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn23 = New System.Data.DataColumn
        Me.dtIncome = New System.Data.DataTable
        Me.DataColumn19 = New System.Data.DataColumn
        Me.DataColumn20 = New System.Data.DataColumn
        Me.DataColumn21 = New System.Data.DataColumn
        Me.DataColumn22 = New System.Data.DataColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.pnlToolbar.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtMonthlyData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.SystemColors.Control
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Dock = System.Windows.Forms.DockStyle.Top
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(936, 2)
        Me.Line.TabIndex = 55
        '
        'pnlToolbar
        '
        Me.pnlToolbar.BackColor = System.Drawing.Color.White
        Me.pnlToolbar.BackgroundImage = CType(resources.GetObject("pnlToolbar.BackgroundImage"), System.Drawing.Image)
        Me.pnlToolbar.Controls.Add(Me.dtpDate)
        Me.pnlToolbar.Controls.Add(Me.btnAttendNext)
        Me.pnlToolbar.Controls.Add(Me.btnAttendPrev)
        Me.pnlToolbar.Controls.Add(Me.cboDiv)
        Me.pnlToolbar.Controls.Add(Me.ucClose)
        Me.pnlToolbar.Controls.Add(Me.ucRefresh)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(936, 56)
        Me.pnlToolbar.TabIndex = 54
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy년 MM월"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(208, 18)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(136, 21)
        Me.dtpDate.TabIndex = 52
        '
        'btnAttendNext
        '
        Me.btnAttendNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendNext.BackgroundImage = CType(resources.GetObject("btnAttendNext.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendNext.Location = New System.Drawing.Point(400, 16)
        Me.btnAttendNext.Name = "btnAttendNext"
        Me.btnAttendNext.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendNext.TabIndex = 51
        Me.btnAttendNext.UseVisualStyleBackColor = False
        '
        'btnAttendPrev
        '
        Me.btnAttendPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnAttendPrev.BackgroundImage = CType(resources.GetObject("btnAttendPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnAttendPrev.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAttendPrev.Location = New System.Drawing.Point(352, 16)
        Me.btnAttendPrev.Name = "btnAttendPrev"
        Me.btnAttendPrev.Size = New System.Drawing.Size(40, 24)
        Me.btnAttendPrev.TabIndex = 50
        Me.btnAttendPrev.UseVisualStyleBackColor = False
        '
        'cboDiv
        '
        Me.cboDiv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDiv.Items.AddRange(New Object() {"수강생 현황", "---------------------------", "남여 비율", "연령별 비율", "학년별 비율", "---------------------------", "포인트 사용현황", "SMS 사용현황", "---------------------------", "납입금 현황", "수입지출 현황"})
        Me.cboDiv.Location = New System.Drawing.Point(16, 18)
        Me.cboDiv.MaxDropDownItems = 11
        Me.cboDiv.Name = "cboDiv"
        Me.cboDiv.Size = New System.Drawing.Size(184, 20)
        Me.cboDiv.TabIndex = 49
        '
        'ucClose
        '
        Me.ucClose.ButtonStyle = CType(4, Short)
        Me.ucClose.ButtonText = "창 닫기"
        Me.ucClose.Location = New System.Drawing.Point(512, 8)
        Me.ucClose.Name = "ucClose"
        Me.ucClose.Size = New System.Drawing.Size(56, 44)
        Me.ucClose.TabIndex = 57
        '
        'ucRefresh
        '
        Me.ucRefresh.ButtonStyle = CType(1, Short)
        Me.ucRefresh.ButtonText = "새로고침"
        Me.ucRefresh.Location = New System.Drawing.Point(448, 8)
        Me.ucRefresh.Name = "ucRefresh"
        Me.ucRefresh.Size = New System.Drawing.Size(56, 44)
        Me.ucRefresh.TabIndex = 58
        '
        'pbGraph
        '
        Me.pbGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pbGraph.BackColor = System.Drawing.Color.White
        Me.pbGraph.BackgroundImage = CType(resources.GetObject("pbGraph.BackgroundImage"), System.Drawing.Image)
        Me.pbGraph.Location = New System.Drawing.Point(0, 0)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(916, 444)
        Me.pbGraph.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGraph.TabIndex = 56
        Me.pbGraph.TabStop = False
        '
        'dsData
        '
        Me.dsData.DataSetName = "NewDataSet"
        Me.dsData.Locale = New System.Globalization.CultureInfo("ko-KR")
        Me.dsData.Tables.AddRange(New System.Data.DataTable() {Me.dtMonthlyData, Me.dtIncome})
        '
        'dtMonthlyData
        '
        Me.dtMonthlyData.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn2, Me.DataColumn23})
        Me.dtMonthlyData.TableName = "dtMonthlyData"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "s_year"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "s_newmem"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "s_man"
        Me.DataColumn4.DataType = GetType(Integer)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "s_woman"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "s_elementary"
        Me.DataColumn6.DataType = GetType(Integer)
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "s_middle"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "s_high"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "s_univ"
        Me.DataColumn9.DataType = GetType(Integer)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "s_etc"
        Me.DataColumn10.DataType = GetType(Integer)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "s_10th"
        Me.DataColumn11.DataType = GetType(Integer)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "s_20th"
        Me.DataColumn12.DataType = GetType(Integer)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "s_30th"
        Me.DataColumn13.DataType = GetType(Integer)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "s_40th"
        Me.DataColumn14.DataType = GetType(Integer)
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "s_50higher"
        Me.DataColumn15.DataType = GetType(Integer)
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "a_point"
        Me.DataColumn16.DataType = GetType(Integer)
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "a_sms"
        Me.DataColumn17.DataType = GetType(Integer)
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "a_payment"
        Me.DataColumn18.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "s_endmem"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "s_0th"
        Me.DataColumn23.DataType = GetType(Integer)
        '
        'dtIncome
        '
        Me.dtIncome.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn19, Me.DataColumn20, Me.DataColumn21, Me.DataColumn22})
        Me.dtIncome.TableName = "dtIncome"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "s_year"
        Me.DataColumn19.DataType = GetType(Integer)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "s_month"
        Me.DataColumn20.DataType = GetType(Integer)
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "s_income"
        Me.DataColumn21.DataType = GetType(Integer)
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "s_expense"
        Me.DataColumn22.DataType = GetType(Integer)
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.pbGraph)
        Me.Panel1.Location = New System.Drawing.Point(8, 64)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 448)
        Me.Panel1.TabIndex = 57
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 520)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(936, 22)
        Me.StatusBar1.TabIndex = 58
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 300
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 619
        '
        'frmMStaMember
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(936, 542)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(944, 576)
        Me.Name = "frmMStaMember"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "월별 통계 자료"
        Me.pnlToolbar.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtMonthlyData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtIncome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
