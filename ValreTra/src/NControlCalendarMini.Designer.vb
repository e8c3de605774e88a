<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NControlCalendarMini
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlCalendarContents = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'pnlCalendarContents
        '
        Me.pnlCalendarContents.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlCalendarContents.Location = New System.Drawing.Point(8, 8)
        Me.pnlCalendarContents.Name = "pnlCalendarContents"
        Me.pnlCalendarContents.Size = New System.Drawing.Size(776, 400)
        Me.pnlCalendarContents.TabIndex = 2
        '
        'NControlCalendarMini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlCalendarContents)
        Me.Name = "NControlCalendarMini"
        Me.Size = New System.Drawing.Size(949, 439)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCalendarContents As System.Windows.Forms.Panel
End Class
