Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRKCX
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

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tslLB As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbLB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbBegin As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsl0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslNum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJJ As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslJE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvInfo As System.Windows.Forms.DataGridView
    Friend WithEvents tsl6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslPF As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsl8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents dtpBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents tsl11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsl10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstPH As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbPH As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
End Class
