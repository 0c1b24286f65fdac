<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmXQYJ
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboLB As System.Windows.Forms.ComboBox
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblD As System.Windows.Forms.Label
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chkLB As System.Windows.Forms.CheckBox

End Class
