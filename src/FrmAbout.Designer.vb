<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel = New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 6, .Padding = New Padding(10)}
        Me.LabelProductName = New Label With {.Dock = DockStyle.Fill, .Font = New Font(Me.Font.FontFamily, 12, FontStyle.Bold)}
        Me.LabelVersion = New Label With {.Dock = DockStyle.Fill}
        Me.LabelCopyright = New Label With {.Dock = DockStyle.Fill}
        Me.LabelCompanyName = New Label With {.Dock = DockStyle.Fill}
        Me.TextBoxDescription = New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .Height = 80}
        Me.OKButton = New Button With {.Text = "确定", .Anchor = AnchorStyles.Right}
        Me.SuspendLayout()
        Me.TableLayoutPanel.Controls.AddRange(New Control() {Me.LabelProductName, Me.LabelVersion, Me.LabelCopyright, Me.LabelCompanyName, Me.TextBoxDescription, Me.OKButton})
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New Size(400, 260)
        Me.Controls.Add(Me.TableLayoutPanel)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Text = "关于"
        Me.ResumeLayout(False)
    End Sub
End Class
