Imports Microsoft.Reporting.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYPJXC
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

    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnJZ As System.Windows.Forms.Button
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pgbJD As System.Windows.Forms.ProgressBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New Panel With {.Dock = DockStyle.Top, .Height = 45}
        Me.Label1 = New Label With {.Text = "日期从：", .Location = New Point(10, 15), .AutoSize = True}
        Me.dtpBegin = New DateTimePicker With {.Location = New Point(70, 12), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.Label2 = New Label With {.Text = "至", .Location = New Point(192, 15), .AutoSize = True}
        Me.dtpEnd = New DateTimePicker With {.Location = New Point(215, 12), .Width = 115, .Format = DateTimePickerFormat.Short}
        Me.btnFind = New Button With {.Text = "查询", .Location = New Point(345, 10), .Width = 65}
        Me.btnJZ = New Button With {.Text = "结转", .Location = New Point(415, 10), .Width = 65}
        Me.Button1 = New Button With {.Text = "打印", .Location = New Point(485, 10), .Width = 65}
        Me.btnClose = New Button With {.Text = "关闭", .Location = New Point(555, 10), .Width = 65}
        Me.pgbJD = New ProgressBar With {.Location = New Point(635, 13), .Size = New Size(150, 18)}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        Me.lblTitle = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)}
        Me.dgvInfo = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
        Me.SuspendLayout()
        Me.Panel1.Controls.AddRange(New Control() {Me.Label1, Me.dtpBegin, Me.Label2, Me.dtpEnd, Me.btnFind, Me.btnJZ, Me.Button1, Me.btnClose, Me.pgbJD})
        Me.Panel2.Controls.Add(Me.lblTitle)
        Me.ClientSize = New Size(860, 460)
        Me.Controls.AddRange(New Control() {Me.dgvInfo, Me.Panel2, Me.Panel1})
        Me.Text = "药品进销存报表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
