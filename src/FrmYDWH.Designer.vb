<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYDWH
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
    Friend WithEvents tslPY As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbCX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents trwFL As System.Windows.Forms.TreeView
    Friend WithEvents txtFL As System.Windows.Forms.TextBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblbm As System.Windows.Forms.Label
    Friend WithEvents txtXX As System.Windows.Forms.TextBox
    Friend WithEvents txtPFJ As System.Windows.Forms.TextBox
    Friend WithEvents txtLSJ As System.Windows.Forms.TextBox
    Friend WithEvents txtCLJ As System.Windows.Forms.TextBox
    Friend WithEvents txtPZWH As System.Windows.Forms.TextBox
    Friend WithEvents txtBL As System.Windows.Forms.TextBox
    Friend WithEvents lblXX As System.Windows.Forms.Label
    Friend WithEvents lblPFJ As System.Windows.Forms.Label
    Friend WithEvents lblLSJ As System.Windows.Forms.Label
    Friend WithEvents lblCLJ As System.Windows.Forms.Label
    Friend WithEvents lblpzwh As System.Windows.Forms.Label
    Friend WithEvents lblBL As System.Windows.Forms.Label
    Friend WithEvents lblCL As System.Windows.Forms.Label
    Friend WithEvents lblDW As System.Windows.Forms.Label
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents lblgg As System.Windows.Forms.Label
    Friend WithEvents txtCS As System.Windows.Forms.TextBox
    Friend WithEvents lblCS As System.Windows.Forms.Label
    Friend WithEvents lblLB As System.Windows.Forms.Label
    Friend WithEvents cboDW As System.Windows.Forms.ComboBox
    Friend WithEvents cboCL As System.Windows.Forms.ComboBox
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tsbBr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboJX As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboTJ As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTXM As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Me.ToolStrip1 = New ToolStrip
        Me.tsbNew = New ToolStripButton With {.Text = "新增"}
        Me.tsbEdit = New ToolStripButton With {.Text = "修改"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tslPY = New ToolStripLabel With {.Text = "拼音码/名称："}
        Me.tsbPY = New ToolStripTextBox
        Me.tsbPY.Control.MinimumSize = New Size(100, 0)
        Me.tsbCX = New ToolStripButton With {.Text = "查询"}
        Me.tsbBr = New ToolStripButton With {.Text = "浏览"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.StatusStrip1 = New StatusStrip
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Text = "状态："}
        Me.tslZT = New ToolStripStatusLabel
        Me.SplitContainer1 = New SplitContainer With {.Size = New Size(800, 500), .SplitterDistance = 160, .FixedPanel = FixedPanel.Panel1, .Dock = DockStyle.Fill}
        Me.txtFL = New TextBox With {.Dock = DockStyle.Top, .ReadOnly = True}
        Me.trwFL = New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Bottom, .Height = 205}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Fill, .Text = "药品信息"}
        Me.lblbm = New Label With {.Text = "编码：", .Location = New Point(8, 22), .AutoSize = True}
        Me.txtID = New TextBox With {.Location = New Point(70, 19), .Width = 110}
        Me.lblName = New Label With {.Text = "名称：", .Location = New Point(190, 22), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(252, 19), .Width = 110}
        Me.lblPY = New Label With {.Text = "拼音码：", .Location = New Point(372, 22), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(434, 19), .Width = 110}
        Me.lblgg = New Label With {.Text = "规格：", .Location = New Point(8, 52), .AutoSize = True}
        Me.txtGG = New TextBox With {.Location = New Point(70, 49), .Width = 110}
        Me.lblDW = New Label With {.Text = "单位：", .Location = New Point(190, 52), .AutoSize = True}
        Me.cboDW = New ComboBox With {.Location = New Point(252, 49), .Width = 110}
        Me.lblCS = New Label With {.Text = "生产厂家：", .Location = New Point(372, 52), .AutoSize = True}
        Me.txtCS = New TextBox With {.Location = New Point(434, 49), .Width = 110}
        Me.lblpzwh = New Label With {.Text = "批准文号：", .Location = New Point(8, 82), .AutoSize = True}
        Me.txtPZWH = New TextBox With {.Location = New Point(70, 79), .Width = 110}
        Me.lblLB = New Label With {.Text = "类别：", .Location = New Point(190, 82), .AutoSize = True}
        Me.cboLB = New ComboBox With {.Location = New Point(252, 79), .Width = 110}
        Me.Label14 = New Label With {.Text = "剂型：", .Location = New Point(372, 82), .AutoSize = True}
        Me.cboJX = New ComboBox With {.Location = New Point(434, 79), .Width = 110}
        Me.lblCL = New Label With {.Text = "拆零：", .Location = New Point(8, 112), .AutoSize = True}
        Me.cboCL = New ComboBox With {.Location = New Point(70, 109), .Width = 110}
        Me.lblBL = New Label With {.Text = "拆零比例：", .Location = New Point(190, 112), .AutoSize = True}
        Me.txtBL = New TextBox With {.Location = New Point(252, 109), .Width = 110}
        Me.lblCLJ = New Label With {.Text = "拆零价：", .Location = New Point(372, 112), .AutoSize = True}
        Me.txtCLJ = New TextBox With {.Location = New Point(434, 109), .Width = 110}
        Me.Label15 = New Label With {.Text = "储存条件：", .Location = New Point(8, 142), .AutoSize = True}
        Me.cboTJ = New ComboBox With {.Location = New Point(70, 139), .Width = 110}
        Me.Label16 = New Label With {.Text = "条形码：", .Location = New Point(190, 142), .AutoSize = True}
        Me.txtTXM = New TextBox With {.Location = New Point(252, 139), .Width = 110}
        Me.lblPFJ = New Label With {.Text = "批发价：", .Location = New Point(372, 142), .AutoSize = True}
        Me.txtPFJ = New TextBox With {.Location = New Point(434, 139), .Width = 110}
        Me.lblLSJ = New Label With {.Text = "零售价：", .Location = New Point(8, 172), .AutoSize = True}
        Me.txtLSJ = New TextBox With {.Location = New Point(70, 169), .Width = 110}
        Me.lblXX = New Label With {.Text = "库存下限：", .Location = New Point(190, 172), .AutoSize = True}
        Me.txtXX = New TextBox With {.Location = New Point(252, 169), .Width = 110}
        Me.lblInfo = New Label With {.Location = New Point(372, 172), .AutoSize = True, .ForeColor = Color.Red}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Right, .Width = 110}
        Me.lblZT = New Label With {.Location = New Point(10, 20), .AutoSize = True, .ForeColor = Color.Blue}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(15, 60), .Width = 80}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(15, 100), .Width = 80}
        Me.ErrorProvider1 = New ErrorProvider(Me.components)
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbNew, Me.tsbEdit, Me.tsbDel, Me.ToolStripSeparator1, Me.tslPY, Me.tsbPY, Me.tsbCX, Me.tsbBr, Me.ToolStripSeparator2, Me.tsbClose})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel1, Me.tslZT})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblbm, Me.txtID, Me.lblName, Me.txtName, Me.lblPY, Me.txtPY, Me.lblgg, Me.txtGG, Me.lblDW, Me.cboDW, Me.lblCS, Me.txtCS, Me.lblpzwh, Me.txtPZWH, Me.lblLB, Me.cboLB, Me.Label14, Me.cboJX, Me.lblCL, Me.cboCL, Me.lblBL, Me.txtBL, Me.lblCLJ, Me.txtCLJ, Me.Label15, Me.cboTJ, Me.Label16, Me.txtTXM, Me.lblPFJ, Me.txtPFJ, Me.lblLSJ, Me.txtLSJ, Me.lblXX, Me.txtXX, Me.lblInfo})
        Me.Panel2.Controls.AddRange(New Control() {Me.lblZT, Me.btnSave, Me.btnClose})
        Me.Panel1.Controls.AddRange(New Control() {Me.GroupBox1, Me.Panel2})
        Me.SplitContainer1.Panel1.Controls.AddRange(New Control() {Me.trwFL, Me.txtFL})
        Me.SplitContainer1.Panel2.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel1})
        Me.ClientSize = New Size(900, 520)
        Me.Controls.AddRange(New Control() {Me.SplitContainer1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品档案管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
