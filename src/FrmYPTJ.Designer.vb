<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYPTJ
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
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSaveP As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtXLSJ As System.Windows.Forms.TextBox
    Friend WithEvents txtXPFJ As System.Windows.Forms.TextBox
    Friend WithEvents lblDBJE As System.Windows.Forms.Label
    Friend WithEvents lblJJJE As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPFJ As System.Windows.Forms.Label
    Friend WithEvents txtPFJ As System.Windows.Forms.TextBox
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtNum As System.Windows.Forms.TextBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents txtCS As System.Windows.Forms.TextBox
    Friend WithEvents txtDw As System.Windows.Forms.TextBox
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblCD As System.Windows.Forms.Label
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents lblGG As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents tbID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents dgvYP As System.Windows.Forms.DataGridView
    Friend WithEvents tsljd As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbJD As System.Windows.Forms.ToolStripProgressBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New ToolStrip
        Me.tsbClear = New ToolStripButton With {.Text = "新单"}
        Me.tsbDel = New ToolStripButton With {.Text = "删除行"}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.tsbSave = New ToolStripButton With {.Text = "保存"}
        Me.tsbSaveP = New ToolStripButton With {.Text = "保存并打印"}
        Me.ToolStripSeparator2 = New ToolStripSeparator
        Me.tsbPrint = New ToolStripButton With {.Text = "打印"}
        Me.ToolStripSeparator3 = New ToolStripSeparator
        Me.tsbClose = New ToolStripButton With {.Text = "关闭"}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.lblID = New Label With {.Text = "单号：", .Location = New Point(10, 23), .AutoSize = True}
        Me.tbID = New TextBox With {.Location = New Point(55, 20), .Width = 130, .ReadOnly = True}
        Me.lblDate = New Label With {.Text = "日期：", .Location = New Point(200, 23), .AutoSize = True}
        Me.dtpDate = New DateTimePicker With {.Location = New Point(245, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.GroupBox2 = New GroupBox With {.Dock = DockStyle.Top, .Height = 85, .Text = "药品"}
        Me.lblBM = New Label With {.Text = "编码：", .Location = New Point(10, 25), .AutoSize = True}
        Me.txtPY = New TextBox With {.Location = New Point(72, 22), .Width = 110}
        Me.lblName = New Label With {.Text = "名称：", .Location = New Point(190, 25), .AutoSize = True}
        Me.txtName = New TextBox With {.Location = New Point(252, 22), .Width = 110, .ReadOnly = True}
        Me.lblGG = New Label With {.Text = "规格：", .Location = New Point(370, 25), .AutoSize = True}
        Me.txtGG = New TextBox With {.Location = New Point(432, 22), .Width = 110, .ReadOnly = True}
        Me.lblUnit = New Label With {.Text = "单位：", .Location = New Point(550, 25), .AutoSize = True}
        Me.txtDw = New TextBox With {.Location = New Point(612, 22), .Width = 110, .ReadOnly = True}
        Me.lblCD = New Label With {.Text = "厂商：", .Location = New Point(10, 55), .AutoSize = True}
        Me.txtCS = New TextBox With {.Location = New Point(72, 52), .Width = 110, .ReadOnly = True}
        Me.lblNum = New Label With {.Text = "库存：", .Location = New Point(190, 55), .AutoSize = True}
        Me.txtNum = New TextBox With {.Location = New Point(252, 52), .Width = 110, .ReadOnly = True}
        Me.lblPrice = New Label With {.Text = "零售价：", .Location = New Point(370, 55), .AutoSize = True}
        Me.txtPrice = New TextBox With {.Location = New Point(432, 52), .Width = 110, .ReadOnly = True}
        Me.lblPFJ = New Label With {.Text = "批发价：", .Location = New Point(550, 55), .AutoSize = True}
        Me.txtPFJ = New TextBox With {.Location = New Point(612, 52), .Width = 110, .ReadOnly = True}
        Me.GroupBox3 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55, .Text = "新零售价 / 新批发价（回车加入）"}
        Me.txtXLSJ = New TextBox With {.Location = New Point(72, 22), .Width = 110}
        Me.txtXPFJ = New TextBox With {.Location = New Point(252, 22), .Width = 110}
        Me.lblDBJE = New Label With {.Location = New Point(400, 25), .AutoSize = True}
        Me.lblJJJE = New Label With {.Location = New Point(580, 25), .AutoSize = True}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.dgvYP = New DataGridView With {.Location = New Point(72, 110), .Size = New Size(560, 200), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Visible = False}
        Me.StatusStrip1 = New StatusStrip
        Me.tsljd = New ToolStripStatusLabel
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbClear, Me.tsbDel, Me.ToolStripSeparator1, Me.tsbSave, Me.tsbSaveP, Me.ToolStripSeparator2, Me.tsbPrint, Me.ToolStripSeparator3, Me.tsbClose})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.lblID, Me.tbID, Me.lblDate, Me.dtpDate})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.lblBM, Me.txtPY, Me.lblName, Me.txtName, Me.lblGG, Me.txtGG, Me.lblUnit, Me.txtDw, Me.lblCD, Me.txtCS, Me.lblNum, Me.txtNum, Me.lblPrice, Me.txtPrice, Me.lblPFJ, Me.txtPFJ})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.txtXLSJ, Me.txtXPFJ, Me.lblDBJE, Me.lblJJJE})
        Me.StatusStrip1.Items.Add(Me.tsljd)
        Me.ClientSize = New Size(780, 480)
        Me.Controls.AddRange(New Control() {Me.dgvYP, Me.dgvInfo, Me.GroupBox3, Me.GroupBox2, Me.GroupBox1, Me.StatusStrip1, Me.ToolStrip1})
        Me.Text = "药品调价"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
