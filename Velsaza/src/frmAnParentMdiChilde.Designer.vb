<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnParentMdiChilde
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlToolbar = New System.Windows.Forms.Panel
        Me.btnRefresh = New ValreTra.NControlButtons
        Me.btnPrint = New ValreTra.NControlButtons
        Me.btnExcelOutput = New ValreTra.NControlButtons
        Me.btnClose = New ValreTra.NControlButtons
        Me.Line = New System.Windows.Forms.Label
        Me.grpOption = New System.Windows.Forms.GroupBox
        Me.lvList = New System.Windows.Forms.ListView
        Me.cmList = New System.Windows.Forms.ContextMenu
        Me.cmSelectAll = New System.Windows.Forms.MenuItem
        Me.cmUnselectAll = New System.Windows.Forms.MenuItem
        Me.cmInvertAll = New System.Windows.Forms.MenuItem
        Me.pnlToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Controls.Add(Me.btnRefresh)
        Me.pnlToolbar.Controls.Add(Me.btnPrint)
        Me.pnlToolbar.Controls.Add(Me.btnExcelOutput)
        Me.pnlToolbar.Controls.Add(Me.btnClose)
        Me.pnlToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(992, 56)
        Me.pnlToolbar.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.ButtonStyle = CType(1, Short)
        Me.btnRefresh.ButtonText = "새로고침"
        Me.btnRefresh.Location = New System.Drawing.Point(8, 8)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(56, 44)
        Me.btnRefresh.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.ButtonStyle = CType(1, Short)
        Me.btnPrint.ButtonText = "출력"
        Me.btnPrint.Location = New System.Drawing.Point(392, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(56, 44)
        Me.btnPrint.TabIndex = 1
        '
        'btnExcelOutput
        '
        Me.btnExcelOutput.ButtonStyle = CType(1, Short)
        Me.btnExcelOutput.ButtonText = "엑셀출력"
        Me.btnExcelOutput.Location = New System.Drawing.Point(456, 8)
        Me.btnExcelOutput.Name = "btnExcelOutput"
        Me.btnExcelOutput.Size = New System.Drawing.Size(56, 44)
        Me.btnExcelOutput.TabIndex = 2
        '
        'btnClose
        '
        Me.btnClose.ButtonStyle = CType(1, Short)
        Me.btnClose.ButtonText = "창 닫기"
        Me.btnClose.Location = New System.Drawing.Point(520, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(56, 44)
        Me.btnClose.TabIndex = 3
        '
        'Line
        '
        Me.Line.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line.Location = New System.Drawing.Point(0, 56)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(992, 2)
        '
        'grpOption
        '
        Me.grpOption.Location = New System.Drawing.Point(8, 64)
        Me.grpOption.Name = "grpOption"
        Me.grpOption.Size = New System.Drawing.Size(976, 48)
        Me.grpOption.TabIndex = 1
        Me.grpOption.TabStop = False
        '
        'lvList
        '
        Me.lvList.CheckBoxes = True
        Me.lvList.ContextMenu = Me.cmList
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(8, 120)
        Me.lvList.MultiSelect = False
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(976, 416)
        Me.lvList.TabIndex = 2
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'cmList
        '
        Me.cmList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmSelectAll, Me.cmUnselectAll, Me.cmInvertAll})
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Index = 0
        Me.cmSelectAll.Text = "전체 선택"
        '
        'cmUnselectAll
        '
        Me.cmUnselectAll.Index = 1
        Me.cmUnselectAll.Text = "전체 선택 해제"
        '
        'cmInvertAll
        '
        Me.cmInvertAll.Index = 2
        Me.cmInvertAll.Text = "선택 반전"
        '
        'frmAnParentMdiChilde
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.lvList)
        Me.Controls.Add(Me.grpOption)
        Me.Controls.Add(Me.Line)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Name = "frmAnParentMdiChilde"
        Me.pnlToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlToolbar As System.Windows.Forms.Panel
    Friend WithEvents btnRefresh As ValreTra.NControlButtons
    Friend WithEvents btnPrint As ValreTra.NControlButtons
    Friend WithEvents btnExcelOutput As ValreTra.NControlButtons
    Friend WithEvents btnClose As ValreTra.NControlButtons
    Friend WithEvents Line As System.Windows.Forms.Label
    Friend WithEvents grpOption As System.Windows.Forms.GroupBox
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents cmList As System.Windows.Forms.ContextMenu
    Friend WithEvents cmSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmUnselectAll As System.Windows.Forms.MenuItem
    Friend WithEvents cmInvertAll As System.Windows.Forms.MenuItem
End Class
