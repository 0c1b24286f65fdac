<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStart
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

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pgb As System.Windows.Forms.ProgressBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Me.Timer1 = New Timer(Me.components)
        Me.pgb = New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 18}
        Me.SuspendLayout()
        Me.ClientSize = New Size(420, 220)
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.Font = New Font(Me.Font.FontFamily, 18)
        Me.ForeColor = System.Drawing.Color.White
        Me.Text = "药品进销存系统"
        Me.Controls.Add(Me.pgb)
        Me.ResumeLayout(False)
    End Sub
End Class
