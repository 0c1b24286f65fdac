<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGSPYS
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbLB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tslLB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsl8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsl9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsl10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dgvYS As System.Windows.Forms.DataGridView

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbAll = New ToolStripButton With {.Text = "全部"}
        Me.ToolStripSeparator4 = New ToolStripSeparator
        Me.tslLB = New ToolStripLabel With {.Text = "类别："}
        Me.tsbLB = New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Me.ToolStripSeparator3 = New ToolStripSeparator
        Me.tsl8 = New ToolStripLabel With {.Text = "日期："}
        Me.dtpBegin = New DateTimePicker With {.Width = 110, .Format = DateTimePickerFormat.Short}
        Me.tsl9 = New ToolStripLabel With {.Text = "至"}
        Me.dtpEnd = New DateTimePicker With {.Width = 110, .Format = DateTimePickerFormat.Short}
        Me.tsbBegin = New ToolStripButton With {.Text = "查询"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.tsbPrint = New ToolStripButton With {.Text = "打印"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.tsl0 = New ToolStripStatusLabel With {.Text = "记录数："}
        Me.tslNum = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.TabControl1 = New TabControl With {.Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage With {.Text = "记录"}
        Me.TabPage2 = New TabPage With {.Text = "验收汇总"}
        Me.dgvYS = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Me.SuspendLayout()
        Me.TabPage1.Controls.Add(Me.dgvInfo)
        Me.TabPage2.Controls.Add(Me.dgvYS)
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2})
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbAll, Me.ToolStripSeparator4, Me.tslLB, Me.tsbLB, Me.ToolStripSeparator3, Me.tsl8, New ToolStripControlHost(Me.dtpBegin), Me.tsl9, New ToolStripControlHost(Me.dtpEnd), Me.tsbBegin, Me.ToolStripSeparator1, Me.tsbOut, Me.tsbPrint, Me.ToolStripSeparator2, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.tsl0, Me.tslNum})
        Me.ClientSize = New Size(900, 460)
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品验收记录"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
