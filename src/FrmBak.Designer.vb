<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBak
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tbPath As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnBakup As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New GroupBox With {.Text = "备份数据库", .Location = New Point(12, 12), .Size = New Size(420, 70)}
        Me.Label1 = New Label With {.Text = "备份到：", .Location = New Point(12, 31), .AutoSize = True}
        Me.tbPath = New TextBox With {.Location = New Point(75, 28), .Width = 250}
        Me.btnOpen = New Button With {.Text = "浏览...", .Location = New Point(335, 26), .Width = 70}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Bottom, .Height = 70}
        Me.lblZT = New Label With {.Location = New Point(12, 8), .AutoSize = True, .ForeColor = Color.Blue}
        Me.btnBakup = New Button With {.Text = "备份", .Location = New Point(250, 35), .Width = 80}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(345, 35), .Width = 80}
        Me.FolderBrowserDialog1 = New FolderBrowserDialog
        Me.SuspendLayout()
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.tbPath, Me.btnOpen})
        Me.Panel2.Controls.AddRange(New Control() {Me.lblZT, Me.btnBakup, Me.btnClose})
        Me.ClientSize = New Size(445, 165)
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.Panel2})
        Me.Text = "备份数据库"
        Me.ResumeLayout(False)
    End Sub
End Class
