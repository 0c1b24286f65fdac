<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReg
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents mtbE As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbD As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbC As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mtbA As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbComputer As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 40, .BackColor = Color.SteelBlue}
        Me.Label9 = New Label With {.Text = "软件注册", .Location = New Point(12, 10), .AutoSize = True, .ForeColor = Color.White, .Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)}
        Me.GroupBox1 = New GroupBox With {.Text = "注册信息", .Location = New Point(12, 50), .Size = New Size(420, 170)}
        Me.Label1 = New Label With {.Text = "机器码：", .Location = New Point(12, 28), .AutoSize = True}
        Me.tbComputer = New TextBox With {.Location = New Point(90, 25), .Width = 310, .ReadOnly = True}
        Me.Label2 = New Label With {.Text = "单位名称：", .Location = New Point(12, 63), .AutoSize = True}
        Me.tbName = New TextBox With {.Location = New Point(90, 60), .Width = 310}
        Me.Label3 = New Label With {.Text = "注册码：", .Location = New Point(12, 98), .AutoSize = True}
        Me.mtbA = New MaskedTextBox With {.Location = New Point(90, 95), .Width = 50, .Mask = "AAAAA"}
        Me.Label5 = New Label With {.Text = "-", .Location = New Point(143, 98), .AutoSize = True}
        Me.mtbB = New MaskedTextBox With {.Location = New Point(155, 95), .Width = 50, .Mask = "AAAAA"}
        Me.Label6 = New Label With {.Text = "-", .Location = New Point(208, 98), .AutoSize = True}
        Me.mtbC = New MaskedTextBox With {.Location = New Point(220, 95), .Width = 50, .Mask = "AAAAA"}
        Me.Label7 = New Label With {.Text = "-", .Location = New Point(273, 98), .AutoSize = True}
        Me.mtbD = New MaskedTextBox With {.Location = New Point(285, 95), .Width = 50, .Mask = "AAAAA"}
        Me.Label8 = New Label With {.Text = "-", .Location = New Point(338, 98), .AutoSize = True}
        Me.mtbE = New MaskedTextBox With {.Location = New Point(350, 95), .Width = 50, .Mask = "AAAAA"}
        Me.Label4 = New Label With {.Text = "请将机器码和单位名称告诉软件供应商，以取得注册码。", .Location = New Point(12, 135), .AutoSize = True}
        Me.btnReg = New Button With {.Text = "注册", .Location = New Point(250, 230), .Width = 80}
        Me.btnClose = New Button With {.Text = "退出", .Location = New Point(345, 230), .Width = 80}
        Me.SuspendLayout()
        Me.Panel1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.AddRange(New Control() {Me.Label1, Me.tbComputer, Me.Label2, Me.tbName, Me.Label3, Me.mtbA, Me.Label5, Me.mtbB, Me.Label6, Me.mtbC, Me.Label7, Me.mtbD, Me.Label8, Me.mtbE, Me.Label4})
        Me.ClientSize = New Size(445, 270)
        Me.Controls.AddRange(New Control() {Me.Panel1, Me.GroupBox1, Me.btnReg, Me.btnClose})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "软件注册"
        Me.ResumeLayout(False)
    End Sub
End Class
