<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYPJX
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbNew = New ToolStripButton With {.Text = "新增"}
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Text = "状态："}
        Me.tslZT = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Right, .Width = 230}
        Me.lblID = New Label With {.Text = "编码：", .Location = New Point(10, 15), .AutoSize = True}
        Me.txtID = New TextBox With {.Location = New Point(70, 12), .Width = 145}
        Me.lblName = New Label With {.Text = "名称：", .Location = New Point(10, 45), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(70, 42), .Width = 145}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Bottom, .Height = 70}
        Me.lblZT = New Label With {.Location = New Point(10, 8), .AutoSize = True, .ForeColor = Color.Blue}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(30, 32), .Width = 75}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(120, 32), .Width = 75}
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbNew, Me.tsbEdit, Me.tsbDel, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel1, Me.tslZT})
        Me.Panel2.Controls.AddRange(New Control() {Me.lblZT, Me.btnSave, Me.btnClose})
        Me.Panel1.Controls.AddRange(New Control() {Me.Panel2, Me.lblID, Me.txtID, Me.lblName, Me.txtName})
        Me.ClientSize = New Size(640, 420)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品剂型设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
