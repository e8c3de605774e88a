Partial Public Class frmAcaConfiguration
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAcaConfiguration))
        '
        'lblLogoFile
        '
        Me.lblLogoFile.Name = "lblLogoFile"
        Me.lblLogoFile.Size = New System.Drawing.Size(80, 23)
        Me.lblLogoFile.TabIndex = 0
        Me.lblLogoFile.Text = "학원 로고:"
        Me.lblLogoFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "NewDataSet"
        Me.DataSet.Locale = New System.Globalization.CultureInfo("ko-KR")
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.dtTeacher, Me.dtCar, Me.dtClass, Me.dtLevel, Me.dtExample})
        '
        'dtTeacher
        '
        Me.dtTeacher.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7})
        Me.dtTeacher.TableName = "dtTeacher"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "no"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "name"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "islogin"
        Me.DataColumn3.DataType = GetType(Boolean)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "istype"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "major"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "mobile"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "idx"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'dtCar
        '
        Me.dtCar.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19, Me.DataColumn20, Me.DataColumn21})
        Me.dtCar.TableName = "dtCar"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "no"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "idx"
        Me.DataColumn9.DataType = GetType(Integer)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "car_div"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "car_num"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "car_driver"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "car_mobile"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "point1"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "point2"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "point3"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "point4"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "pointtime1"
        Me.DataColumn18.DataType = GetType(Date)
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "pointtime2"
        Me.DataColumn19.DataType = GetType(Date)
        '
        'DataColumn20
        '
        Me.DataColumn20.ColumnName = "pointtime3"
        Me.DataColumn20.DataType = GetType(Date)
        '
        'DataColumn21
        '
        Me.DataColumn21.ColumnName = "pointtime4"
        Me.DataColumn21.DataType = GetType(Date)
        '
        'dtClass
        '
        Me.dtClass.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn22, Me.DataColumn23, Me.DataColumn26})
        Me.dtClass.TableName = "dtClass"
        '
        'DataColumn22
        '
        Me.DataColumn22.ColumnName = "no"
        Me.DataColumn22.DataType = GetType(Integer)
        '
        'DataColumn23
        '
        Me.DataColumn23.ColumnName = "Class"
        '
        'DataColumn26
        '
        Me.DataColumn26.ColumnName = "idx"
        Me.DataColumn26.DataType = GetType(Integer)
        '
        'dtLevel
        '
        Me.dtLevel.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn24, Me.DataColumn25, Me.DataColumn27})
        Me.dtLevel.TableName = "dtLevel"
        '
        'DataColumn24
        '
        Me.DataColumn24.ColumnName = "no"
        Me.DataColumn24.DataType = GetType(Integer)
        '
        'DataColumn25
        '
        Me.DataColumn25.ColumnName = "levelname"
        '
        'DataColumn27
        '
        Me.DataColumn27.ColumnName = "idx"
        Me.DataColumn27.DataType = GetType(Integer)
        '
        'dtExample
        '
        Me.dtExample.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn28, Me.DataColumn29, Me.DataColumn30, Me.DataColumn31, Me.DataColumn32, Me.DataColumn33, Me.DataColumn34, Me.DataColumn35, Me.DataColumn36, Me.DataColumn37, Me.DataColumn38, Me.DataColumn39, Me.DataColumn40, Me.DataColumn41, Me.DataColumn42, Me.DataColumn43})
        Me.dtExample.TableName = "dtExample"
        '
        'DataColumn28
        '
        Me.DataColumn28.ColumnName = "no"
        Me.DataColumn28.DataType = GetType(Integer)
        '
        'DataColumn29
        '
        Me.DataColumn29.ColumnName = "idx"
        Me.DataColumn29.DataType = GetType(Integer)
        '
        'DataColumn30
        '
        Me.DataColumn30.ColumnName = "ExampleName"
        '
        'DataColumn31
        '
        Me.DataColumn31.ColumnName = "ClassDiv"
        '
        'DataColumn32
        '
        Me.DataColumn32.ColumnName = "ClassNum"
        '
        'DataColumn33
        '
        Me.DataColumn33.ColumnName = "subjectcount"
        Me.DataColumn33.DataType = GetType(Integer)
        '
        'DataColumn34
        '
        Me.DataColumn34.ColumnName = "subject1"
        '
        'DataColumn35
        '
        Me.DataColumn35.ColumnName = "subject2"
        '
        'DataColumn36
        '
        Me.DataColumn36.ColumnName = "subject3"
        '
        'DataColumn37
        '
        Me.DataColumn37.ColumnName = "subject4"
        '
        'DataColumn38
        '
        Me.DataColumn38.ColumnName = "subject5"
        '
        'DataColumn39
        '
        Me.DataColumn39.ColumnName = "subject6"
        '
        'DataColumn40
        '
        Me.DataColumn40.ColumnName = "subject7"
        '
        'DataColumn41
        '
        Me.DataColumn41.ColumnName = "subject8"
        '
        'DataColumn42
        '
        Me.DataColumn42.ColumnName = "subject9"
        '
        'DataColumn43
        '
        Me.DataColumn43.ColumnName = "subject10"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "이미지 파일(*.gif; *.jpg; *.jpeg)|*.gif; *.jpg; *.jpeg"
        Me.OpenFileDialog.Title = "사진 선택"
        '
        'pnlConfig0
        '
        Me.pnlConfig0.Controls.Add(Me.grpInfo2)
        Me.pnlConfig0.Controls.Add(Me.grpPrivacy)
        Me.pnlConfig0.Controls.Add(Me.grpPayDiv)
        Me.pnlConfig0.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig0.Name = "pnlConfig0"
        Me.pnlConfig0.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig0.TabIndex = 36
        Me.pnlConfig0.Visible = False
        '
        'pnlConfig15
        '
        Me.pnlConfig15.Controls.Add(Me.Label79)
        Me.pnlConfig15.Controls.Add(Me.Label80)
        Me.pnlConfig15.Controls.Add(Me.lvDiscount)
        Me.pnlConfig15.Controls.Add(Me.Label81)
        Me.pnlConfig15.Controls.Add(Me.btnDiscountRemove)
        Me.pnlConfig15.Controls.Add(Me.btnDiscountModify)
        Me.pnlConfig15.Controls.Add(Me.btnDiscountAdd)
        Me.pnlConfig15.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig15.Name = "pnlConfig15"
        Me.pnlConfig15.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig15.TabIndex = 37
        Me.pnlConfig15.Visible = False
        '
        'Label79
        '
        Me.Label79.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label79.Location = New System.Drawing.Point(16, 392)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(656, 32)
        Me.Label79.TabIndex = 50
        Me.Label79.Text = "할인 프로그램을 설정하면 수납시 쉽고 편리하게 할인을 적용할 수가 있습니다."
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(0, 368)
        Me.Label80.Name = "Label80"
        Me.Label80.TabIndex = 49
        Me.Label80.Text = "할인 프로그램:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvDiscount
        '
        Me.lvDiscount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32, Me.ColumnHeader38, Me.ColumnHeader39, Me.ColumnHeader42})
        Me.lvDiscount.FullRowSelect = True
        Me.lvDiscount.GridLines = True
        Me.lvDiscount.HideSelection = False
        Me.lvDiscount.Location = New System.Drawing.Point(0, 24)
        Me.lvDiscount.MultiSelect = False
        Me.lvDiscount.Name = "lvDiscount"
        Me.lvDiscount.Size = New System.Drawing.Size(688, 304)
        Me.lvDiscount.SmallImageList = Me.imgIcon
        Me.lvDiscount.TabIndex = 39
        Me.lvDiscount.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "할인 프로그램"
        Me.ColumnHeader32.Width = 200
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "할인금액"
        Me.ColumnHeader38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader38.Width = 100
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "천단위절사"
        Me.ColumnHeader39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "수강료만 적용"
        Me.ColumnHeader42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader42.Width = 100
        '
        'imgIcon
        '
        Me.imgIcon.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgIcon.ImageSize = New System.Drawing.Size(18, 18)
        Me.imgIcon.ImageStream = CType(resources.GetObject("imgIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIcon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(0, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(128, 23)
        Me.Label81.TabIndex = 40
        Me.Label81.Text = "할인 프로그램 설정:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDiscountRemove
        '
        Me.btnDiscountRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDiscountRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnDiscountRemove.Name = "btnDiscountRemove"
        Me.btnDiscountRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountRemove.TabIndex = 38
        Me.btnDiscountRemove.Text = "삭제"
        '
        'btnDiscountModify
        '
        Me.btnDiscountModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDiscountModify.Location = New System.Drawing.Point(504, 336)
        Me.btnDiscountModify.Name = "btnDiscountModify"
        Me.btnDiscountModify.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountModify.TabIndex = 37
        Me.btnDiscountModify.Text = "수정"
        '
        'btnDiscountAdd
        '
        Me.btnDiscountAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDiscountAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnDiscountAdd.Name = "btnDiscountAdd"
        Me.btnDiscountAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnDiscountAdd.TabIndex = 36
        Me.btnDiscountAdd.Text = "등록"
        '
        'pnlConfig16
        '
        Me.pnlConfig16.Controls.Add(Me.GroupBox7)
        Me.pnlConfig16.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig16.Name = "pnlConfig16"
        Me.pnlConfig16.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig16.TabIndex = 38
        Me.pnlConfig16.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtDacomDate)
        Me.GroupBox7.Controls.Add(Me.Label84)
        Me.GroupBox7.Controls.Add(Me.txtDacomBNum)
        Me.GroupBox7.Controls.Add(Me.txtDacomName)
        Me.GroupBox7.Controls.Add(Me.txtDacomTitle)
        Me.GroupBox7.Controls.Add(Me.Label83)
        Me.GroupBox7.Controls.Add(Me.Label82)
        Me.GroupBox7.Controls.Add(Me.txtDacomID)
        Me.GroupBox7.Controls.Add(Me.Label88)
        Me.GroupBox7.Controls.Add(Me.Label91)
        Me.GroupBox7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(688, 192)
        Me.GroupBox7.TabIndex = 63
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "현금영수증 사업자 등록정보"
        '
        'txtDacomDate
        '
        Me.txtDacomDate.Location = New System.Drawing.Point(128, 152)
        Me.txtDacomDate.Name = "txtDacomDate"
        Me.txtDacomDate.Size = New System.Drawing.Size(160, 23)
        Me.txtDacomDate.TabIndex = 29
        Me.txtDacomDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(16, 152)
        Me.Label84.Name = "Label84"
        Me.Label84.TabIndex = 28
        Me.Label84.Text = "등록일자:"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomBNum
        '
        Me.txtDacomBNum.Location = New System.Drawing.Point(128, 120)
        Me.txtDacomBNum.Name = "txtDacomBNum"
        Me.txtDacomBNum.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomBNum.TabIndex = 27
        Me.txtDacomBNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomName
        '
        Me.txtDacomName.Location = New System.Drawing.Point(128, 88)
        Me.txtDacomName.Name = "txtDacomName"
        Me.txtDacomName.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomName.TabIndex = 26
        Me.txtDacomName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomTitle
        '
        Me.txtDacomTitle.Location = New System.Drawing.Point(128, 56)
        Me.txtDacomTitle.Name = "txtDacomTitle"
        Me.txtDacomTitle.Size = New System.Drawing.Size(296, 23)
        Me.txtDacomTitle.TabIndex = 25
        Me.txtDacomTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(16, 120)
        Me.Label83.Name = "Label83"
        Me.Label83.TabIndex = 24
        Me.Label83.Text = "사업자등록번호:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 88)
        Me.Label82.Name = "Label82"
        Me.Label82.TabIndex = 23
        Me.Label82.Text = "대표:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDacomID
        '
        Me.txtDacomID.Location = New System.Drawing.Point(128, 24)
        Me.txtDacomID.Name = "txtDacomID"
        Me.txtDacomID.Size = New System.Drawing.Size(128, 23)
        Me.txtDacomID.TabIndex = 22
        Me.txtDacomID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(16, 24)
        Me.Label88.Name = "Label88"
        Me.Label88.TabIndex = 7
        Me.Label88.Text = "데이콤 아이디:"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(16, 56)
        Me.Label91.Name = "Label91"
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "상호:"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlConfig17
        '
        Me.pnlConfig17.Controls.Add(Me.btnSavedMessageOrderDown)
        Me.pnlConfig17.Controls.Add(Me.btnSavedMessageOrderUp)
        Me.pnlConfig17.Controls.Add(Me.Label103)
        Me.pnlConfig17.Controls.Add(Me.Label104)
        Me.pnlConfig17.Controls.Add(Me.lvSavedMessage)
        Me.pnlConfig17.Controls.Add(Me.Label105)
        Me.pnlConfig17.Controls.Add(Me.btnSavedMessageRemove)
        Me.pnlConfig17.Controls.Add(Me.btnSavedMessageModify)
        Me.pnlConfig17.Controls.Add(Me.btnSavedMessageAdd)
        Me.pnlConfig17.Location = New System.Drawing.Point(168, 8)
        Me.pnlConfig17.Name = "pnlConfig17"
        Me.pnlConfig17.Size = New System.Drawing.Size(688, 536)
        Me.pnlConfig17.TabIndex = 39
        Me.pnlConfig17.Visible = False
        '
        'btnSavedMessageOrderDown
        '
        Me.btnSavedMessageOrderDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessageOrderDown.Location = New System.Drawing.Point(96, 336)
        Me.btnSavedMessageOrderDown.Name = "btnSavedMessageOrderDown"
        Me.btnSavedMessageOrderDown.Size = New System.Drawing.Size(88, 24)
        Me.btnSavedMessageOrderDown.TabIndex = 52
        Me.btnSavedMessageOrderDown.Text = "아래로"
        '
        'btnSavedMessageOrderUp
        '
        Me.btnSavedMessageOrderUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessageOrderUp.Location = New System.Drawing.Point(0, 336)
        Me.btnSavedMessageOrderUp.Name = "btnSavedMessageOrderUp"
        Me.btnSavedMessageOrderUp.Size = New System.Drawing.Size(88, 24)
        Me.btnSavedMessageOrderUp.TabIndex = 51
        Me.btnSavedMessageOrderUp.Text = "위로"
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label103.Location = New System.Drawing.Point(16, 392)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(656, 32)
        Me.Label103.TabIndex = 50
        Me.Label103.Text = "기능별로 자주 사용하는 메시지를 미리 등록하여 사용할 수 있습니다."
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(0, 368)
        Me.Label104.Name = "Label104"
        Me.Label104.TabIndex = 49
        Me.Label104.Text = "저장 메시지:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvSavedMessage
        '
        Me.lvSavedMessage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader44})
        Me.lvSavedMessage.FullRowSelect = True
        Me.lvSavedMessage.GridLines = True
        Me.lvSavedMessage.HideSelection = False
        Me.lvSavedMessage.Location = New System.Drawing.Point(0, 24)
        Me.lvSavedMessage.Name = "lvSavedMessage"
        Me.lvSavedMessage.Size = New System.Drawing.Size(688, 304)
        Me.lvSavedMessage.SmallImageList = Me.imgIcon
        Me.lvSavedMessage.TabIndex = 39
        Me.lvSavedMessage.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "구분"
        Me.ColumnHeader43.Width = 100
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "내용"
        Me.ColumnHeader44.Width = 550
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(0, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(128, 23)
        Me.Label105.TabIndex = 40
        Me.Label105.Text = "저장 메시지 설정:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSavedMessageRemove
        '
        Me.btnSavedMessageRemove.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessageRemove.Location = New System.Drawing.Point(600, 336)
        Me.btnSavedMessageRemove.Name = "btnSavedMessageRemove"
        Me.btnSavedMessageRemove.Size = New System.Drawing.Size(88, 24)
        Me.btnSavedMessageRemove.TabIndex = 38
        Me.btnSavedMessageRemove.Text = "삭제"
        '
        'btnSavedMessageModify
        '
        Me.btnSavedMessageModify.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessageModify.Location = New System.Drawing.Point(504, 336)
        Me.btnSavedMessageModify.Name = "btnSavedMessageModify"
        Me.btnSavedMessageModify.Size = New System.Drawing.Size(88, 24)
        Me.btnSavedMessageModify.TabIndex = 37
        Me.btnSavedMessageModify.Text = "수정"
        '
        'btnSavedMessageAdd
        '
        Me.btnSavedMessageAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSavedMessageAdd.Location = New System.Drawing.Point(408, 336)
        Me.btnSavedMessageAdd.Name = "btnSavedMessageAdd"
        Me.btnSavedMessageAdd.Size = New System.Drawing.Size(88, 24)
        Me.btnSavedMessageAdd.TabIndex = 36
        Me.btnSavedMessageAdd.Text = "등록"
        '
        'frmAcaConfiguration
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(866, 584)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAutoBanking)
        Me.Controls.Add(Me.btnServiceOver)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnChangePwd)
        Me.Controls.Add(Me.lvConfig)
        Me.Controls.Add(Me.pnlConfig14)
        Me.Controls.Add(Me.pnlConfig1)
        Me.Controls.Add(Me.pnlConfig11)
        Me.Controls.Add(Me.pnlConfig8)
        Me.Controls.Add(Me.pnlConfig13)
        Me.Controls.Add(Me.pnlConfig15)
        Me.Controls.Add(Me.pnlConfig7)
        Me.Controls.Add(Me.pnlConfig6)
        Me.Controls.Add(Me.pnlConfig5)
        Me.Controls.Add(Me.pnlConfig4)
        Me.Controls.Add(Me.pnlConfig3)
        Me.Controls.Add(Me.pnlConfig2)
        Me.Controls.Add(Me.pnlConfig16)
        Me.Controls.Add(Me.pnlConfig10)
        Me.Controls.Add(Me.pnlConfig9)
        Me.Controls.Add(Me.pnlConfig17)
        Me.Controls.Add(Me.pnlConfig0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcaConfiguration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "학원 환경 설정"
        Me.pnlConfig1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.grpInfo1.ResumeLayout(False)
        Me.grpInfo2.ResumeLayout(False)
        Me.pnlConfig2.ResumeLayout(False)
        Me.pnlConfig3.ResumeLayout(False)
        Me.pnlConfig4.ResumeLayout(False)
        Me.pnlConfig5.ResumeLayout(False)
        Me.pnlConfig6.ResumeLayout(False)
        Me.pnlConfig7.ResumeLayout(False)
        Me.pnlConfig8.ResumeLayout(False)
        Me.pnlConfig9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.pnlConfig10.ResumeLayout(False)
        Me.grpCID.ResumeLayout(False)
        Me.pnlConfig11.ResumeLayout(False)
        Me.grpNet.ResumeLayout(False)
        Me.pnlOnlineComm.ResumeLayout(False)
        Me.pnlConfig14.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.grpStartInfo.ResumeLayout(False)
        Me.pnStartPopup.ResumeLayout(False)
        Me.grpEtcInfo.ResumeLayout(False)
        Me.grpPrivacy.ResumeLayout(False)
        Me.grpPayDiv.ResumeLayout(False)
        Me.pnlConfig13.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.grpReceiptInfo.ResumeLayout(False)
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtTeacher, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtCar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtClass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtExample, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfig0.ResumeLayout(False)
        Me.pnlConfig15.ResumeLayout(False)
        Me.pnlConfig16.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.pnlConfig17.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class
