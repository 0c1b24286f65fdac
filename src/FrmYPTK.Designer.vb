<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYPTK
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSaveP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents tbID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtGY As System.Windows.Forms.TextBox
    Friend WithEvents lblUnitQY As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cboCCTJ As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnYP As System.Windows.Forms.Button
    Friend WithEvents cboBZ As System.Windows.Forms.ComboBox
    Friend WithEvents cboYSJL As System.Windows.Forms.ComboBox
    Friend WithEvents cboWGZL As System.Windows.Forms.ComboBox
    Friend WithEvents cboHGZ As System.Windows.Forms.ComboBox
    Friend WithEvents cboCGY As System.Windows.Forms.ComboBox
    Friend WithEvents cboYSR As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPZWH As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtYXQ As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtJXCJ As System.Windows.Forms.TextBox
    Friend WithEvents lblJXCJ As System.Windows.Forms.Label
    Friend WithEvents txtLSJE As System.Windows.Forms.TextBox
    Friend WithEvents lblLSJE As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtPFJE As System.Windows.Forms.TextBox
    Friend WithEvents lblPFJE As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtPFJ As System.Windows.Forms.TextBox
    Friend WithEvents lblPFJ As System.Windows.Forms.Label
    Friend WithEvents txtJJJE As System.Windows.Forms.TextBox
    Friend WithEvents txtJJ As System.Windows.Forms.TextBox
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents txtPH As System.Windows.Forms.TextBox
    Friend WithEvents lblYXQ As System.Windows.Forms.Label
    Friend WithEvents lblJJJE As System.Windows.Forms.Label
    Friend WithEvents lblJJ As System.Windows.Forms.Label
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents lblPH As System.Windows.Forms.Label
    Friend WithEvents txtCD As System.Windows.Forms.TextBox
    Friend WithEvents txtDW As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtYP As System.Windows.Forms.TextBox
    Friend WithEvents lblCD As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsljd As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJJ As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPF As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslLS As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents dgvYP As System.Windows.Forms.DataGridView
    Friend WithEvents dgvName As System.Windows.Forms.DataGridView
    Friend WithEvents txtFP As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbClear = New ToolStripButton With {.Text = "新单"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除行"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbSave = New ToolStripButton With {.Text = "保存"}
        Me.tsbSaveP = New ToolStripButton With {.Text = "保存并打印"}
        Me.ToolStripSeparator4 = New ToolStripSeparator
        Me.tsbPrint = New ToolStripButton With {.Text = "打印"}
        Me.ToolStripSeparator3 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.lblID = New Label With {.Text = "单号：", .Location = New Point(10, 23), .AutoSize = True}
        Me.tbID = New TextBox With {.Location = New Point(55, 20), .Width = 130, .ReadOnly = True}
        Me.lblDate = New Label With {.Text = "日期：", .Location = New Point(200, 23), .AutoSize = True}
        Me.dtpDate = New DateTimePicker With {.Location = New Point(245, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.lblUnitQY = New Label With {.Text = "供货单位：", .Location = New Point(380, 23), .AutoSize = True}
        Me.txtGY = New TextBox With {.Location = New Point(450, 20), .Width = 150, .ReadOnly = True}
        Me.Label8 = New Label With {.Text = "发票号：", .Location = New Point(645, 23), .AutoSize = True}
        Me.txtFP = New TextBox With {.Location = New Point(700, 20), .Width = 110}
        Me.btnOpen = New Button With {.Text = "...", .Location = New Point(602, 19), .Width = 30}
        Me.GroupBox2 = New GroupBox With {.Dock = DockStyle.Top, .Height = 175}
        Me.lblBM = New Label With {.Text = "编码：", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtYP = New TextBox With {.Location = New Point(72, 22), .Width = 82}
        Me.lblName = New Label With {.Text = "名称：", .Location = New Point(190, 25), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(252, 22), .Width = 110, .ReadOnly = True}
        Me.lblGG = New Label With {.Text = "规格：", .Location = New Point(370, 25), .AutoSize = True}
        Me.txtGG = New TextBox With {.Location = New Point(432, 22), .Width = 110, .ReadOnly = True}
        Me.lblUnit = New Label With {.Text = "单位：", .Location = New Point(550, 25), .AutoSize = True}
        Me.txtDW = New TextBox With {.Location = New Point(612, 22), .Width = 110, .ReadOnly = True}
        Me.lblCD = New Label With {.Text = "产地：", .Location = New Point(730, 25), .AutoSize = True}
        Me.txtCD = New TextBox With {.Location = New Point(792, 22), .Width = 110, .ReadOnly = True}
        Me.Label1 = New Label With {.Text = "批准文号：", .Location = New Point(10, 55), .AutoSize = True}
        Me.txtPZWH = New TextBox With {.Location = New Point(72, 52), .Width = 110, .ReadOnly = True}
        Me.lblPH = New Label With {.Text = "批号：", .Location = New Point(190, 55), .AutoSize = True}
        Me.txtPH = New TextBox With {.Location = New Point(252, 52), .Width = 110, .ReadOnly = True}
        Me.lblYXQ = New Label With {.Text = "有效期：", .Location = New Point(370, 55), .AutoSize = True}
        Me.txtYXQ = New MaskedTextBox With {.Location = New Point(432, 52), .Width = 110, .Mask = "0000-00-00", .ReadOnly = True}
        Me.lblNum = New Label With {.Text = "数量：", .Location = New Point(550, 55), .AutoSize = True}
        Me.txtNum = New TextBox With {.Location = New Point(612, 52), .Width = 110}
        Me.lblJJ = New Label With {.Text = "进价：", .Location = New Point(730, 55), .AutoSize = True}
        Me.txtJJ = New TextBox With {.Location = New Point(792, 52), .Width = 110, .ReadOnly = True}
        Me.lblJJJE = New Label With {.Text = "进价金额：", .Location = New Point(10, 85), .AutoSize = True}
        Me.txtJJJE = New TextBox With {.Location = New Point(72, 82), .Width = 110, .ReadOnly = True}
        Me.lblPFJ = New Label With {.Text = "批发价：", .Location = New Point(190, 85), .AutoSize = True}
        Me.txtPFJ = New TextBox With {.Location = New Point(252, 82), .Width = 110}
        Me.lblPFJE = New Label With {.Text = "批发金额：", .Location = New Point(370, 85), .AutoSize = True}
        Me.txtPFJE = New TextBox With {.Location = New Point(432, 82), .Width = 110, .ReadOnly = True}
        Me.lblPrice = New Label With {.Text = "零售价：", .Location = New Point(550, 85), .AutoSize = True}
        Me.txtPrice = New TextBox With {.Location = New Point(612, 82), .Width = 110}
        Me.lblLSJE = New Label With {.Text = "零售金额：", .Location = New Point(730, 85), .AutoSize = True}
        Me.txtLSJE = New TextBox With {.Location = New Point(792, 82), .Width = 110, .ReadOnly = True}
        Me.lblJXCJ = New Label With {.Text = "进销差价：", .Location = New Point(10, 115), .AutoSize = True}
        Me.txtJXCJ = New TextBox With {.Location = New Point(72, 112), .Width = 110, .ReadOnly = True}
        Me.Label2 = New Label With {.Text = "包装：", .Location = New Point(190, 115), .AutoSize = True}
        Me.cboBZ = New ComboBox With {.Location = New Point(252, 112), .Width = 110}
        Me.Label3 = New Label With {.Text = "验收结论：", .Location = New Point(370, 115), .AutoSize = True}
        Me.cboYSJL = New ComboBox With {.Location = New Point(432, 112), .Width = 110}
        Me.Label4 = New Label With {.Text = "外观质量：", .Location = New Point(550, 115), .AutoSize = True}
        Me.cboWGZL = New ComboBox With {.Location = New Point(612, 112), .Width = 110}
        Me.Label5 = New Label With {.Text = "合格证：", .Location = New Point(730, 115), .AutoSize = True}
        Me.cboHGZ = New ComboBox With {.Location = New Point(792, 112), .Width = 110}
        Me.Label6 = New Label With {.Text = "采购员：", .Location = New Point(10, 145), .AutoSize = True}
        Me.cboCGY = New ComboBox With {.Location = New Point(72, 142), .Width = 110}
        Me.Label7 = New Label With {.Text = "验收人：", .Location = New Point(190, 145), .AutoSize = True}
        Me.cboYSR = New ComboBox With {.Location = New Point(252, 142), .Width = 110}
        Me.Label9 = New Label With {.Text = "储存条件：", .Location = New Point(370, 145), .AutoSize = True}
        Me.cboCCTJ = New ComboBox With {.Location = New Point(432, 142), .Width = 110}
        Me.btnYP = New Button With {.Text = "...", .Location = New Point(146, 21), .Width = 26}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.dgvName = New DataGridView With {.Location = New Point(72, 100), .Size = New Size(560, 200), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Visible = False}
        Me.dgvYP = New DataGridView With {.Location = New Point(252, 130), .Size = New Size(400, 150), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Visible = False}
        Me.StatusStrip1 = New StatusStrip
        Me.ToolStripStatusLabel8 = New ToolStripStatusLabel With {.Text = "品种数："}
        Me.tslSum = New ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Text = "进价金额："}
        Me.tslJJ = New ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New ToolStripStatusLabel With {.Text = "批发金额："}
        Me.tslPF = New ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New ToolStripStatusLabel With {.Text = "零售金额："}
        Me.tslLS = New ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New ToolStripStatusLabel With {.Text = "进销差价："}
        Me.tslCE = New ToolStripStatusLabel
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbClear, Me.tsbDel, Me.ToolStripSeparator2, Me.tsbSave, Me.tsbSaveP, Me.ToolStripSeparator4, Me.tsbPrint, Me.ToolStripSeparator3, Me.tsbClose})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblID, Me.tbID, Me.lblDate, Me.dtpDate, Me.lblUnitQY, Me.txtGY, Me.Label8, Me.txtFP, Me.btnOpen})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.btnYP, Me.lblBM, Me.txtYP, Me.lblName, Me.txtName, Me.lblGG, Me.txtGG, Me.lblUnit, Me.txtDW, Me.lblCD, Me.txtCD, Me.Label1, Me.txtPZWH, Me.lblPH, Me.txtPH, Me.lblYXQ, Me.txtYXQ, Me.lblNum, Me.txtNum, Me.lblJJ, Me.txtJJ, Me.lblJJJE, Me.txtJJJE, Me.lblPFJ, Me.txtPFJ, Me.lblPFJE, Me.txtPFJE, Me.lblPrice, Me.txtPrice, Me.lblLSJE, Me.txtLSJE, Me.lblJXCJ, Me.txtJXCJ, Me.Label2, Me.cboBZ, Me.Label3, Me.cboYSJL, Me.Label4, Me.cboWGZL, Me.Label5, Me.cboHGZ, Me.Label6, Me.cboCGY, Me.Label7, Me.cboYSR, Me.Label9, Me.cboCCTJ})
        Me.StatusStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel8, Me.tslSum, Me.ToolStripStatusLabel1, Me.tslJJ, Me.ToolStripStatusLabel3, Me.tslPF, Me.ToolStripStatusLabel5, Me.tslLS, Me.ToolStripStatusLabel4, Me.tslCE})
        Me.ClientSize = New Size(920, 520)
        Me.Controls.AddRange(New Control() {Me.dgvYP, Me.dgvName, Me.dgvInfo, Me.GroupBox2, Me.GroupBox1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品退货"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
