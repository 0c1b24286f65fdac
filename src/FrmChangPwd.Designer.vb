<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChangPwd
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

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtPWRE As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPW As System.Windows.Forms.TextBox
    Friend WithEvents txtYMM As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New GroupBox With {.Text = "修改密码", .Location = New Point(12, 12), .Size = New Size(300, 150)}
        Me.Label5 = New Label With {.Text = "用户：", .Location = New Point(15, 28), .AutoSize = True}
        Me.lblName = New Label With {.Location = New Point(100, 28), .AutoSize = True}
        Me.Label1 = New Label With {.Text = "原密码：", .Location = New Point(15, 58), .AutoSize = True}
        Me.txtYMM = New TextBox With {.Location = New Point(100, 55), .Width = 180, .PasswordChar = "*"c}
        Me.Label2 = New Label With {.Text = "新密码：", .Location = New Point(15, 88), .AutoSize = True}
        Me.txtNewPW = New TextBox With {.Location = New Point(100, 85), .Width = 180, .PasswordChar = "*"c}
        Me.Label3 = New Label With {.Text = "确认新密码：", .Location = New Point(15, 118), .AutoSize = True}
        Me.txtPWRE = New TextBox With {.Location = New Point(100, 115), .Width = 180, .PasswordChar = "*"c}
        Me.Panel1 = New Panel With {.Dock = DockStyle.Bottom, .Height = 45}
        Me.btnSave = New Button With {.Text = "保存", .Location = New Point(130, 10), .Width = 80}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(225, 10), .Width = 80}
        Me.SuspendLayout()
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label5, Me.lblName, Me.Label1, Me.txtYMM, Me.Label2, Me.txtNewPW, Me.Label3, Me.txtPWRE})
        Me.Panel1.Controls.AddRange(New Control() {Me.btnSave, Me.btnClose})
        Me.ClientSize = New Size(325, 220)
        Me.Controls.AddRange(New Control() {Me.GroupBox1, Me.Panel1})
        Me.Text = "修改个人密码"
        Me.ResumeLayout(False)
    End Sub
End Class
