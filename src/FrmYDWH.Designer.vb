<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmYDWH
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPY As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbPY As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbCX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents trwFL As System.Windows.Forms.TreeView
    Friend WithEvents txtFL As System.Windows.Forms.TextBox
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPY As System.Windows.Forms.TextBox
    Friend WithEvents lblPY As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblbm As System.Windows.Forms.Label
    Friend WithEvents txtXX As System.Windows.Forms.TextBox
    Friend WithEvents txtPFJ As System.Windows.Forms.TextBox
    Friend WithEvents txtLSJ As System.Windows.Forms.TextBox
    Friend WithEvents txtCLJ As System.Windows.Forms.TextBox
    Friend WithEvents txtPZWH As System.Windows.Forms.TextBox
    Friend WithEvents txtBL As System.Windows.Forms.TextBox
    Friend WithEvents lblXX As System.Windows.Forms.Label
    Friend WithEvents lblPFJ As System.Windows.Forms.Label
    Friend WithEvents lblLSJ As System.Windows.Forms.Label
    Friend WithEvents lblCLJ As System.Windows.Forms.Label
    Friend WithEvents lblpzwh As System.Windows.Forms.Label
    Friend WithEvents lblBL As System.Windows.Forms.Label
    Friend WithEvents lblCL As System.Windows.Forms.Label
    Friend WithEvents lblDW As System.Windows.Forms.Label
    Friend WithEvents txtGG As System.Windows.Forms.TextBox
    Friend WithEvents lblgg As System.Windows.Forms.Label
    Friend WithEvents txtCS As System.Windows.Forms.TextBox
    Friend WithEvents lblCS As System.Windows.Forms.Label
    Friend WithEvents lblLB As System.Windows.Forms.Label
    Friend WithEvents cboDW As System.Windows.Forms.ComboBox
    Friend WithEvents cboCL As System.Windows.Forms.ComboBox
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tsbBr As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboJX As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboTJ As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTXM As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
