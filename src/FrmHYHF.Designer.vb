<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmHYHF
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

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNum As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents dgvMX As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgvHF As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnExcel2 As System.Windows.Forms.Button
    Friend WithEvents lblHF As System.Windows.Forms.Label
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
    Friend WithEvents btnFind2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents dtpNext As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New TabControl With {.Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage With {.Text = "回访提醒"}
        Me.GroupBox4 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.Label10 = New Label With {.Text = "回访日期：", .Location = New Point(10, 23), .AutoSize = True}
        Me.dtpDate = New DateTimePicker With {.Location = New Point(80, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnFind = New Button With {.Text = "查询", .Location = New Point(210, 18), .Width = 60}
        Me.lblNum = New Label With {.Location = New Point(280, 23), .AutoSize = True}
        Me.Label5 = New Label With {.Text = "下次回访：", .Location = New Point(370, 23), .AutoSize = True}
        Me.dtpNext = New DateTimePicker With {.Location = New Point(440, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnOK = New Button With {.Text = "回访完成", .Location = New Point(570, 18), .Width = 75}
        Me.btnEnd = New Button With {.Text = "结束回访", .Location = New Point(650, 18), .Width = 75}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(730, 18), .Width = 60}
        Me.dgvMX = New DataGridView With {.Dock = DockStyle.Bottom, .Height = 130, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.Splitter1 = New Splitter With {.Dock = DockStyle.Bottom}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Me.TabPage2 = New TabPage With {.Text = "回访记录"}
        Me.GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 55}
        Me.Label2 = New Label With {.Text = "从：", .Location = New Point(10, 23), .AutoSize = True}
        Me.dtpBegin = New DateTimePicker With {.Location = New Point(40, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.Label4 = New Label With {.Text = "到：", .Location = New Point(170, 23), .AutoSize = True}
        Me.dtpEnd = New DateTimePicker With {.Location = New Point(200, 20), .Width = 120, .Format = DateTimePickerFormat.Short}
        Me.btnFind2 = New Button With {.Text = "查询", .Location = New Point(330, 18), .Width = 60}
        Me.btnExcel2 = New Button With {.Text = "导出", .Location = New Point(395, 18), .Width = 60}
        Me.btnClose2 = New Button With {.Text = "关闭", .Location = New Point(460, 18), .Width = 60}
        Me.lblHF = New Label With {.Location = New Point(530, 23), .AutoSize = True}
        Me.dgvHF = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Bottom, .Height = 24}
        Me.lblZT = New Label With {.Location = New Point(8, 5), .AutoSize = True, .ForeColor = Color.Blue}
        Me.SuspendLayout()
        Me.GroupBox4.Controls.AddRange(New Control() {Me.Label10, Me.dtpDate, Me.btnFind, Me.lblNum, Me.Label5, Me.dtpNext, Me.btnOK, Me.btnEnd, Me.btnClose})
        Me.TabPage1.Controls.AddRange(New Control() {Me.dgvInfo, Me.Splitter1, Me.dgvMX, Me.GroupBox4})
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label2, Me.dtpBegin, Me.Label4, Me.dtpEnd, Me.btnFind2, Me.btnExcel2, Me.btnClose2, Me.lblHF})
        Me.TabPage2.Controls.AddRange(New Control() {Me.dgvHF, Me.GroupBox1})
        Me.TabControl1.TabPages.AddRange(New TabPage() {Me.TabPage1, Me.TabPage2})
        Me.Panel2.Controls.Add(Me.lblZT)
        Me.ClientSize = New Size(820, 480)
        Me.Controls.AddRange(New Control() {Me.TabControl1, Me.Panel2})
        Me.Text = "会员回访"
        Me.ResumeLayout(False)
    End Sub
End Class
