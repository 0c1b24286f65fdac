<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTry As System.Windows.Forms.Label
    Friend WithEvents btnLogin As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDW As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Me.lblDW = New Label With {.Location = New Point(20, 15), .Size = New Size(300, 24), .Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)}
        Me.Label1 = New Label With {.Text = "药品进销存系统 用户登录", .Location = New Point(20, 45), .AutoSize = True}
        Me.lblName = New Label With {.Text = "用户名：", .Location = New Point(40, 83), .AutoSize = True}
        Me.cboName = New ComboBox With {.Location = New Point(110, 80), .Width = 170, .DropDownStyle = ComboBoxStyle.DropDownList}
        Me.lblPwd = New Label With {.Text = "密  码：", .Location = New Point(40, 118), .AutoSize = True}
        Me.txtPwd = New TextBox With {.Location = New Point(110, 115), .Width = 170, .PasswordChar = "*"c}
        Me.btnLogin = New Button With {.Text = "登录", .Location = New Point(110, 155), .Width = 80}
        Me.btnExit = New Button With {.Text = "退出", .Location = New Point(200, 155), .Width = 80}
        Me.Label2 = New Label With {.Location = New Point(20, 195), .Size = New Size(300, 2), .BorderStyle = BorderStyle.Fixed3D}
        Me.lblTry = New Label With {.Location = New Point(20, 205), .AutoSize = True, .ForeColor = Color.Red}
        Me.Timer1 = New Timer(Me.components)
        Me.SuspendLayout()
        Me.AcceptButton = Me.btnLogin
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New Size(340, 235)
        Me.Controls.AddRange(New Control() {Me.lblDW, Me.Label1, Me.lblName, Me.cboName, Me.lblPwd, Me.txtPwd, Me.btnLogin, Me.btnExit, Me.Label2, Me.lblTry})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "用户登录"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
