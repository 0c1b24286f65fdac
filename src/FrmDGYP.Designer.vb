<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDGYP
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbBegin = New ToolStripButton With {.Text = "查询"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.tsbPrint = New ToolStripButton With {.Text = "打印"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.tsl0 = New ToolStripStatusLabel With {.Text = "品种数："}
        Me.tslNum = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbBegin, Me.ToolStripSeparator1, Me.tsbOut, Me.tsbPrint, Me.ToolStripSeparator2, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.tsl0, Me.tslNum})
        Me.ClientSize = New Size(860, 460)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "待购药品查询"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
