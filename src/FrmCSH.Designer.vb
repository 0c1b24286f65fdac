<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCSH
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblZT As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtID As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnYD As System.Windows.Forms.Button
    Friend WithEvents btnHY As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnTJ As System.Windows.Forms.Button
    Friend WithEvents btnKC As System.Windows.Forms.Button
    Friend WithEvents btnRK As System.Windows.Forms.Button
    Friend WithEvents btnXS As System.Windows.Forms.Button
    Friend WithEvents btnGY As System.Windows.Forms.Button
    Friend WithEvents btnUser As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox2 = New GroupBox With {.Text = "分类清空", .Location = New Point(12, 12), .Size = New Size(420, 120)}
        Me.btnYD = New Button With {.Text = "药品档案", .Location = New Point(15, 25), .Width = 90, .Tag = "DrugInfo"}
        Me.btnHY = New Button With {.Text = "会员信息", .Location = New Point(115, 25), .Width = 90, .Tag = "CustomerInfo,VisitInfo"}
        Me.btnTJ = New Button With {.Text = "调价记录", .Location = New Point(215, 25), .Width = 90, .Tag = "PriceBill,PriceBillDetail"}
        Me.btnKC = New Button With {.Text = "库存数据", .Location = New Point(315, 25), .Width = 90, .Tag = "Stock,StockMonth,CareInfo"}
        Me.btnRK = New Button With {.Text = "入库退货", .Location = New Point(15, 70), .Width = 90, .Tag = "InBill,InBillDetail,BackBill,BackBillDetail"}
        Me.btnXS = New Button With {.Text = "销售记录", .Location = New Point(115, 70), .Width = 90, .Tag = "SaleBill,SaleBillDetail"}
        Me.btnGY = New Button With {.Text = "供药单位", .Location = New Point(215, 70), .Width = 90, .Tag = "SupplierInfo"}
        Me.btnUser = New Button With {.Text = "操作员", .Location = New Point(315, 70), .Width = 90}
        Me.GroupBox1 = New GroupBox With {.Text = "系统初始化", .Location = New Point(12, 140), .Size = New Size(420, 60)}
        Me.Label3 = New Label With {.Text = "清空库存和全部单据、销售、回访、养护记录。", .Location = New Point(15, 27), .AutoSize = True, .ForeColor = Color.Red}
        Me.Panel2 = New Panel With {.Dock = DockStyle.Bottom, .Height = 70}
        Me.lblZT = New Label With {.Location = New Point(12, 8), .AutoSize = True, .ForeColor = Color.Blue}
        Me.btnOK = New Button With {.Text = "初始化", .Location = New Point(250, 35), .Width = 80}
        Me.btnCancel = New Button With {.Text = "关闭", .Location = New Point(345, 35), .Width = 80}
        Me.SuspendLayout()
        Me.GroupBox2.Controls.AddRange(New Control() {Me.btnYD, Me.btnHY, Me.btnTJ, Me.btnKC, Me.btnRK, Me.btnXS, Me.btnGY, Me.btnUser})
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.Panel2.Controls.AddRange(New Control() {Me.lblZT, Me.btnOK, Me.btnCancel})
        Me.ClientSize = New Size(445, 280)
        Me.Controls.AddRange(New Control() {Me.GroupBox2, Me.GroupBox1, Me.Panel2})
        Me.Text = "系统初始化"
        Me.ResumeLayout(False)
    End Sub
End Class
