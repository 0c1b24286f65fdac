<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmXQYJ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chkLB As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbBegin = New ToolStripButton With {.Text = "查询"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.tsbPrint = New ToolStripButton With {.Text = "打印"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.lblDate = New Label With {.Text = "效期从：", .Location = New Point(10, 23), .AutoSize = True}
        Me.dtpBegin = New DateTimePicker With {.Location = New Point(70, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.lblD = New Label With {.Text = "至", .Location = New Point(192, 23), .AutoSize = True}
        Me.dtpEnd = New DateTimePicker With {.Location = New Point(215, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.chkLB = New CheckBox With {.Text = "类别：", .Location = New Point(350, 21), .AutoSize = True}
        Me.cboLB = New ComboBox With {.Location = New Point(420, 20), .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.StatusStrip1 = New StatusStrip
        Me.tsl0 = New ToolStripStatusLabel
        Me.tsl1 = New ToolStripStatusLabel With {.Text = "数量："}
        Me.tslNum = New ToolStripStatusLabel
        Me.tsl2 = New ToolStripStatusLabel With {.Text = "进价金额："}
        Me.tslJE = New ToolStripStatusLabel
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbBegin, Me.ToolStripSeparator1, Me.tsbOut, Me.tsbPrint, Me.ToolStripSeparator2, Me.tsbClose})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblDate, Me.dtpBegin, Me.lblD, Me.dtpEnd, Me.chkLB, Me.cboLB})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.tsl0, Me.tsl1, Me.tslNum, Me.tsl2, Me.tslJE})
        Me.ClientSize = New Size(860, 460)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.GroupBox1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "效期预警"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
