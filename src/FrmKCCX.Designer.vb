<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKCCX
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslLB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsbAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbLB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJJ As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtPH As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbPH As System.Windows.Forms.ToolStripButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbAll = New ToolStripButton With {.Text = "全部"}
        Me.ToolStripSeparator4 = New ToolStripSeparator
        Me.tslLB = New ToolStripLabel With {.Text = "类别："}
        Me.tsbLB = New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Me.ToolStripSeparator3 = New ToolStripSeparator
        Me.tsbBegin = New ToolStripButton With {.Text = "查询"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.ToolStripLabel1 = New ToolStripLabel With {.Text = "批号："}
        Me.txtPH = New ToolStripTextBox
        Me.txtPH.Control.MinimumSize = New Size(100, 0)
        Me.tsbPH = New ToolStripButton With {.Text = "查批号"}
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.tsl0 = New ToolStripStatusLabel
        Me.tsl1 = New ToolStripStatusLabel With {.Text = "数量："}
        Me.tslNum = New ToolStripStatusLabel
        Me.tsl4 = New ToolStripStatusLabel With {.Text = "进价金额："}
        Me.tslJJ = New ToolStripStatusLabel
        Me.tsl2 = New ToolStripStatusLabel With {.Text = "零售金额："}
        Me.tslJE = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbAll, Me.ToolStripSeparator4, Me.tslLB, Me.tsbLB, Me.ToolStripSeparator3, Me.tsbBegin, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.txtPH, Me.tsbPH, Me.tsbOut, Me.ToolStripSeparator2, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.tsl0, Me.tsl1, Me.tslNum, Me.tsl4, Me.tslJJ, Me.tsl2, Me.tslJE})
        Me.ClientSize = New Size(860, 460)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品库存表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
