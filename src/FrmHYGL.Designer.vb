<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHYGL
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtDZ As System.Windows.Forms.TextBox
    Friend WithEvents lblZZ As System.Windows.Forms.Label
    Friend WithEvents txtSFZ As System.Windows.Forms.TextBox
    Friend WithEvents lblSFZ As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtKH As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBZ As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtJF As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtJBQK As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboJB As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboSex As System.Windows.Forms.ComboBox
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Me.ToolStrip1 = New ToolStrip
        Me.tsbNew = New ToolStripButton With {.Text = "新增"}
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tsbOut = New ToolStripButton With {.Text = "导出"}
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Text = "状态："}
        Me.tslZT = New ToolStripStatusLabel
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Bottom, .Height = 150}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Fill, .Text = "会员信息"}
        Me.Label1 = New Label With {.Text = "会员卡号：", .Location = New Point(8, 22), .AutoSize = True}
        Me.txtKH = New TextBox With {.Location = New Point(75, 19), .Width = 110}
        Me.lblName = New Label With {.Text = "姓名：", .Location = New Point(195, 22), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(262, 19), .Width = 110}
        Me.Label7 = New Label With {.Text = "性别：", .Location = New Point(382, 22), .AutoSize = True}
        Me.cboSex = New ComboBox With {.Location = New Point(449, 19), .Width = 110}
        Me.Label6 = New Label With {.Text = "年龄：", .Location = New Point(8, 52), .AutoSize = True}
        Me.txtAge = New TextBox With {.Location = New Point(75, 49), .Width = 110}
        Me.lblSFZ = New Label With {.Text = "身份证：", .Location = New Point(195, 52), .AutoSize = True}
        Me.txtSFZ = New TextBox With {.Location = New Point(262, 49), .Width = 110}
        Me.lblTel = New Label With {.Text = "电话：", .Location = New Point(382, 52), .AutoSize = True}
        Me.txtTel = New TextBox With {.Location = New Point(449, 49), .Width = 110}
        Me.lblPY = New Label With {.Text = "拼音码：", .Location = New Point(8, 82), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(75, 79), .Width = 110}
        Me.lblZZ = New Label With {.Text = "住址：", .Location = New Point(195, 82), .AutoSize = True}
        Me.txtDZ = New TextBox With {.Location = New Point(262, 79), .Width = 297}
        Me.Label8 = New Label With {.Text = "档案级别：", .Location = New Point(8, 112), .AutoSize = True}
        Me.cboJB = New ComboBox With {.Location = New Point(75, 109), .Width = 110}
        Me.Label9 = New Label With {.Text = "级别情况：", .Location = New Point(195, 112), .AutoSize = True}
        Me.txtJBQK = New TextBox With {.Location = New Point(262, 109), .Width = 110}
        Me.Label10 = New Label With {.Text = "积分：", .Location = New Point(382, 112), .AutoSize = True}
        Me.txtJF = New TextBox With {.Location = New Point(449, 109), .Width = 110}
        Me.Label5 = New Label With {.Text = "备注：", .Location = New Point(569, 22), .AutoSize = True}
        Me.txtBZ = New TextBox With {.Location = New Point(569, 42), .Size = New Size(150, 90), .Multiline = True}
        Me.txtID = New TextBox With {.Visible = False}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Right, .Width = 110}
        Me.lblZT = New Label With {.Location = New Point(10, 20), .AutoSize = True, .ForeColor = Color.Blue}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(15, 60), .Width = 80}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(15, 100), .Width = 80}
        Me.ErrorProvider1 = New ErrorProvider(Me.components)
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbNew, Me.tsbEdit, Me.tsbDel, Me.ToolStripSeparator1, Me.tsbOut, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel1, Me.tslZT})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.txtKH, Me.lblName, Me.txtName, Me.Label7, Me.cboSex, Me.Label6, Me.txtAge, Me.lblSFZ, Me.txtSFZ, Me.lblTel, Me.txtTel, Me.lblPY, Me.txtPY, Me.lblZZ, Me.txtDZ, Me.Label8, Me.cboJB, Me.Label9, Me.txtJBQK, Me.Label10, Me.txtJF, Me.Label5, Me.txtBZ, Me.txtID})
        Me.Panel2.Controls.AddRange(New Control() {Me.lblZT, Me.btnSave, Me.btnClose})
        Me.Panel1.Controls.AddRange(New Control() {Me.GroupBox1, Me.Panel2})
        Me.ClientSize = New Size(850, 480)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "会员管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
