<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmXSYCX
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgvName As System.Windows.Forms.DataGridView
    Friend WithEvents dgvInfo1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose1 As System.Windows.Forms.Button
    Friend WithEvents btnExcel1 As System.Windows.Forms.Button
    Friend WithEvents btnFind1 As System.Windows.Forms.Button
    Friend WithEvents dtpEnd1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtXS As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgvInfo2 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
    Friend WithEvents btnExcel2 As System.Windows.Forms.Button
    Friend WithEvents btnFind2 As System.Windows.Forms.Button
    Friend WithEvents dtpEnd2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dgvInfo3 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose3 As System.Windows.Forms.Button
    Friend WithEvents btnExcel3 As System.Windows.Forms.Button
    Friend WithEvents btnFind3 As System.Windows.Forms.Button
    Friend WithEvents dtpEnd3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New TabControl With {.Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage With {.Text = "销售员销售明细"}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.Label1 = New Label With {.Text = "销售员：", .Location = New Point(10, 23), .AutoSize = True}
        Me.txtXS = New TextBox With {.Location = New Point(65, 20), .Width = 100}
        Me.Label2 = New Label With {.Text = "从：", .Location = New Point(175, 23), .AutoSize = True}
        Me.dtpBegin1 = New DateTimePicker With {.Location = New Point(205, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.Label3 = New Label With {.Text = "到：", .Location = New Point(330, 23), .AutoSize = True}
        Me.dtpEnd1 = New DateTimePicker With {.Location = New Point(360, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.btnFind1 = New Button With {.Text = "查询", .Location = New Point(485, 18), .Width = 60}
        Me.btnExcel1 = New Button With {.Text = "导出", .Location = New Point(550, 18), .Width = 60}
        Me.btnClose1 = New Button With {.Text = "关闭", .Location = New Point(615, 18), .Width = 60}
        Me.dgvName = New DataGridView With {.Location = New Point(55, 75), .Size = New Size(330, 150), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .Visible = False}
        Me.dgvInfo1 = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.TabPage2 = New TabPage With {.Text = "销售员业绩汇总"}
        Me.GroupBox2 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.Label5 = New Label With {.Text = "从：", .Location = New Point(10, 23), .AutoSize = True}
        Me.dtpBegin2 = New DateTimePicker With {.Location = New Point(40, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.Label4 = New Label With {.Text = "到：", .Location = New Point(165, 23), .AutoSize = True}
        Me.dtpEnd2 = New DateTimePicker With {.Location = New Point(195, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.btnFind2 = New Button With {.Text = "查询", .Location = New Point(320, 18), .Width = 60}
        Me.btnExcel2 = New Button With {.Text = "导出", .Location = New Point(385, 18), .Width = 60}
        Me.btnClose2 = New Button With {.Text = "关闭", .Location = New Point(450, 18), .Width = 60}
        Me.dgvInfo2 = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.TabPage3 = New TabPage With {.Text = "药品销售统计"}
        Me.GroupBox3 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.Label9 = New Label With {.Text = "从：", .Location = New Point(10, 23), .AutoSize = True}
        Me.dtpBegin3 = New DateTimePicker With {.Location = New Point(40, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.Label8 = New Label With {.Text = "到：", .Location = New Point(165, 23), .AutoSize = True}
        Me.dtpEnd3 = New DateTimePicker With {.Location = New Point(195, 20), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.btnFind3 = New Button With {.Text = "查询", .Location = New Point(320, 18), .Width = 60}
        Me.btnExcel3 = New Button With {.Text = "导出", .Location = New Point(385, 18), .Width = 60}
        Me.btnClose3 = New Button With {.Text = "关闭", .Location = New Point(450, 18), .Width = 60}
        Me.dgvInfo3 = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Bottom, .Height = 24}
        Me.lblZT = New Label With {.Location = New Point(8, 5), .AutoSize = True, .ForeColor = Color.Blue}
        Me.SuspendLayout()
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.txtXS, Me.Label2, Me.dtpBegin1, Me.Label3, Me.dtpEnd1, Me.btnFind1, Me.btnExcel1, Me.btnClose1})
        Me.TabPage1.Controls.AddRange(New Control() {Me.dgvName, Me.dgvInfo1, Me.GroupBox1})
        Me.GroupBox2.Controls.AddRange(New Control() {Me.Label5, Me.dtpBegin2, Me.Label4, Me.dtpEnd2, Me.btnFind2, Me.btnExcel2, Me.btnClose2})
        Me.TabPage2.Controls.AddRange(New Control() {Me.dgvInfo2, Me.GroupBox2})
        Me.GroupBox3.Controls.AddRange(New Control() {Me.Label9, Me.dtpBegin3, Me.Label8, Me.dtpEnd3, Me.btnFind3, Me.btnExcel3, Me.btnClose3})
        Me.TabPage3.Controls.AddRange(New Control() {Me.dgvInfo3, Me.GroupBox3})
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2, Me.TabPage3})
        Me.Panel2.Controls.Add(Me.lblZT)
        Me.ClientSize = New Size(820, 480)
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.Panel2})
        Me.Text = "按销售员查询"
        Me.ResumeLayout(False)
    End Sub
End Class
