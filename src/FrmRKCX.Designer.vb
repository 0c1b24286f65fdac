Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRKCX
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslLB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbLB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJJ As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsl6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPF As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents tsl11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstPH As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbPH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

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
        Me.ToolStripLabel1 = New ToolStripLabel With {.Text = "批号："}
        Me.tstPH = New ToolStripTextBox
        Me.tstPH.Control.MinimumSize = New Size(100, 0)
        Me.tsbPH = New ToolStripButton With {.Text = "查批号"}
        Me.ToolStripSeparator5 = New ToolStripSeparator
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.tsl0 = New ToolStripStatusLabel
        Me.tsl1 = New ToolStripStatusLabel With {.Text = "数量："}
        Me.tslNum = New ToolStripStatusLabel
        Me.tsl2 = New ToolStripStatusLabel With {.Text = "进价金额："}
        Me.tslJJ = New ToolStripStatusLabel
        Me.tsl3 = New ToolStripStatusLabel With {.Text = "批发金额："}
        Me.tslPF = New ToolStripStatusLabel
        Me.tsl4 = New ToolStripStatusLabel With {.Text = "零售金额："}
        Me.tslJE = New ToolStripStatusLabel
        Me.tsl5 = New ToolStripStatusLabel With {.Text = "进销差价："}
        Me.tsl6 = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbAll, Me.ToolStripSeparator4, Me.tslLB, Me.tsbLB, Me.ToolStripSeparator3, Me.tsl8, New ToolStripControlHost(Me.dtpBegin), Me.tsl9, New ToolStripControlHost(Me.dtpEnd), Me.tsbBegin, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.tstPH, Me.tsbPH, Me.ToolStripSeparator5, Me.tsbOut, Me.ToolStripSeparator2, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.tsl0, Me.tsl1, Me.tslNum, Me.tsl2, Me.tslJJ, Me.tsl3, Me.tslPF, Me.tsl4, Me.tslJE, Me.tsl5, Me.tsl6})
        Me.ClientSize = New Size(860, 460)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "入库单查询"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
