<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 住院HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 视图VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 工具栏ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 状态栏ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 控制面板ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 流程图ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查询SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设置SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改个人密码CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 系统选项ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 窗口WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 层叠CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 水平平铺HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 垂直平铺VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 排ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 帮助HToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助主题ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 视频教程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 访问启新软件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 软件注册RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 关于AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbYYDJ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCFFY As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFYCX As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCYJZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSKTJ As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCalc As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents stsZT As System.Windows.Forms.StatusStrip
    Friend WithEvents tslIE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslReg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslZT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslUnit As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents tctTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MnuRK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuXS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuTJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuJX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 供药单位设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 销售毛利统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 效期预警表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 待购药品查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 药品库存表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 入库单查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 出库单查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 调价单查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 按供药单位查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 按会员查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 用户管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 权限分配ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 药典管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 药品单位设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 会员管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnHY As System.Windows.Forms.Button
    Friend WithEvents btnTJ As System.Windows.Forms.Button
    Friend WithEvents btnXS As System.Windows.Forms.Button
    Friend WithEvents btnRK As System.Windows.Forms.Button
    Friend WithEvents btnDGYP As System.Windows.Forms.Button
    Friend WithEvents btnYXQ As System.Windows.Forms.Button
    Friend WithEvents btnKCCX As System.Windows.Forms.Button
    Friend WithEvents btnMLTJ As System.Windows.Forms.Button
    Friend WithEvents 系统初始化ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 备份数据库ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tslDW As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GSP报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GSP报表常见ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品购进记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品验收记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 医疗器械验收台帐ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 进口药品质量验收台帐ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中药饮片中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品销售明细报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品质量查询登记表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品养护报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 库存药品处理报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 效期药品催销表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品零售企业ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 不合格药品销毁记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 进口药品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 进口药品验收记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 培训计划表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 培训实施记录表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 设施设备一览表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 首营产品审批表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 首营企业审批表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 温湿度记录表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品拆零记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品出库复核记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品拒收报告ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品质量档案ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 员工健康检查汇总表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 员工健康档案表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 员工培训教育档案表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品零售企业验收标准ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 更多GSP报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 销售员设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 更多药品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuYH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuTK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHYHF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品分类设置ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tslGsp As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 按销售员查询ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 药品进销存报表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Me.MenuStrip1 = New MenuStrip
        Me.住院HToolStripMenuItem = New ToolStripMenuItem With {.Text = "业务(&B)"}
        Me.MnuRK = New ToolStripMenuItem With {.Text = "药品入库(&R)", .Tag = GetType(FrmYPRK)}
        Me.MnuTK = New ToolStripMenuItem With {.Text = "药品退货(&T)", .Tag = GetType(FrmYPTK)}
        Me.MnuTJ = New ToolStripMenuItem With {.Text = "药品调价(&J)", .Tag = GetType(FrmYPTJ)}
        Me.Mnu1 = New ToolStripSeparator
        Me.MnuYH = New ToolStripMenuItem With {.Text = "药品养护(&Y)", .Tag = GetType(FrmYPYH)}
        Me.MnuHYHF = New ToolStripMenuItem With {.Text = "会员回访(&H)", .Tag = GetType(FrmHYHF)}
        Me.Mnu2 = New ToolStripSeparator
        Me.MnuExit = New ToolStripMenuItem With {.Text = "退出(&X)"}
        Me.视图VToolStripMenuItem = New ToolStripMenuItem With {.Text = "视图(&V)"}
        Me.工具栏ToolStripMenuItem = New ToolStripMenuItem With {.Text = "工具栏"}
        Me.状态栏ToolStripMenuItem = New ToolStripMenuItem With {.Text = "状态栏"}
        Me.控制面板ToolStripMenuItem = New ToolStripMenuItem With {.Text = "控制面板"}
        Me.查询SToolStripMenuItem = New ToolStripMenuItem With {.Text = "查询(&S)"}
        Me.药品库存表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品库存表", .Tag = GetType(FrmKCCX)}
        Me.ToolStripMenuItem6 = New ToolStripSeparator
        Me.入库单查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "入库单查询", .Tag = GetType(FrmRKCX)}
        Me.出库单查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "销售单查询", .Tag = GetType(FrmCKCX)}
        Me.ToolStripMenuItem3 = New ToolStripSeparator
        Me.按供药单位查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "按供药单位查询", .Tag = GetType(FrmGYCX)}
        Me.按会员查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "按会员查询", .Tag = GetType(FrmHYCX)}
        Me.按销售员查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "按销售员查询", .Tag = GetType(FrmXSYCX)}
        Me.ToolStripSeparator1 = New ToolStripSeparator
        Me.效期预警表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "效期预警表", .Tag = GetType(FrmXQYJ)}
        Me.待购药品查询ToolStripMenuItem = New ToolStripMenuItem With {.Text = "待购药品查询", .Tag = GetType(FrmDGYP)}
        Me.药品进销存报表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品进销存报表", .Tag = GetType(FrmYPJXC)}
        Me.设置SToolStripMenuItem = New ToolStripMenuItem With {.Text = "设置(&T)"}
        Me.修改个人密码CToolStripMenuItem = New ToolStripMenuItem With {.Text = "修改个人密码(&C)", .Tag = GetType(FrmChangPwd)}
        Me.ToolStripMenuItem9 = New ToolStripSeparator
        Me.药典管理ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品档案管理", .Tag = GetType(FrmYDWH)}
        Me.药品单位设置ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品单位设置", .Tag = GetType(FrmBZDW)}
        Me.药品分类设置ToolStripMenuItem1 = New ToolStripMenuItem With {.Text = "药品分类设置", .Tag = GetType(FrmYPLB)}
        Me.MnuJX = New ToolStripMenuItem With {.Text = "药品剂型设置", .Tag = GetType(FrmYPJX)}
        Me.ToolStripSeparator10 = New ToolStripSeparator
        Me.供药单位设置ToolStripMenuItem = New ToolStripMenuItem With {.Text = "供药单位设置", .Tag = GetType(FrmGYDW)}
        Me.销售员设置ToolStripMenuItem = New ToolStripMenuItem With {.Text = "销售员设置", .Tag = GetType(FrmXSY)}
        Me.会员管理ToolStripMenuItem = New ToolStripMenuItem With {.Text = "会员管理", .Tag = GetType(FrmHYGL)}
        Me.ToolStripSeparator11 = New ToolStripSeparator
        Me.系统初始化ToolStripMenuItem = New ToolStripMenuItem With {.Text = "系统初始化", .Tag = GetType(FrmCSH)}
        Me.备份数据库ToolStripMenuItem = New ToolStripMenuItem With {.Text = "备份数据库", .Tag = GetType(FrmBak)}
        Me.GSP报表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "GSP报表(&G)"}
        Me.药品购进记录ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品购进记录", .Tag = GetType(FrmGSPGJ)}
        Me.药品验收记录ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品验收记录", .Tag = GetType(FrmGSPYS)}
        Me.医疗器械验收台帐ToolStripMenuItem = New ToolStripMenuItem With {.Text = "医疗器械验收台帐", .Tag = GetType(FrmGSPQX)}
        Me.进口药品质量验收台帐ToolStripMenuItem = New ToolStripMenuItem With {.Text = "进口药品质量验收台帐", .Tag = GetType(FrmGSPJKYP)}
        Me.中药饮片中ToolStripMenuItem = New ToolStripMenuItem With {.Text = "中药饮片验收记录", .Tag = GetType(FrmGSPZY)}
        Me.ToolStripSeparator12 = New ToolStripSeparator
        Me.药品养护报表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "药品养护报表", .Tag = GetType(FrmYPYH)}
        Me.效期药品催销表ToolStripMenuItem = New ToolStripMenuItem With {.Text = "效期药品催销表", .Tag = GetType(FrmXQYJ)}
        Me.窗口WToolStripMenuItem = New ToolStripMenuItem With {.Text = "窗口(&W)"}
        Me.层叠CToolStripMenuItem = New ToolStripMenuItem With {.Text = "层叠(&C)"}
        Me.水平平铺HToolStripMenuItem = New ToolStripMenuItem With {.Text = "水平平铺(&H)"}
        Me.垂直平铺VToolStripMenuItem = New ToolStripMenuItem With {.Text = "垂直平铺(&V)"}
        Me.排ToolStripMenuItem = New ToolStripMenuItem With {.Text = "排列图标(&A)"}
        Me.ToolStripMenuItem10 = New ToolStripSeparator
        Me.帮助HToolStripMenuItem = New ToolStripMenuItem With {.Text = "帮助(&H)"}
        Me.帮助主题ToolStripMenuItem = New ToolStripMenuItem With {.Text = "帮助主题"}
        Me.ToolStripMenuItem12 = New ToolStripSeparator
        Me.软件注册RToolStripMenuItem = New ToolStripMenuItem With {.Text = "软件注册(&R)", .Tag = GetType(FrmReg)}
        Me.ToolStripMenuItem13 = New ToolStripSeparator
        Me.关于AToolStripMenuItem = New ToolStripMenuItem With {.Text = "关于(&A)", .Tag = GetType(FrmAbout)}
        Me.Tools = New ToolStrip
        Me.tsbYYDJ = New ToolStripButton With {.Text = "药品入库"}
        Me.ToolStripSeparator4 = New ToolStripSeparator
        Me.ToolStripButton2 = New ToolStripButton With {.Text = "药品退货"}
        Me.ToolStripSeparator5 = New ToolStripSeparator
        Me.tsbCFFY = New ToolStripButton With {.Text = "药品调价"}
        Me.tsbFYCX = New ToolStripButton With {.Text = "入库查询"}
        Me.ToolStripSeparator6 = New ToolStripSeparator
        Me.tsbCYJZ = New ToolStripButton With {.Text = "待购药品"}
        Me.ToolStripSeparator9 = New ToolStripSeparator
        Me.tsbExit = New ToolStripButton With {.Text = "退出"}
        Me.stsZT = New StatusStrip
        Me.tslName = New ToolStripStatusLabel With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
        Me.tslUnit = New ToolStripStatusLabel
        Me.tslReg = New ToolStripStatusLabel
        Me.tslTime = New ToolStripStatusLabel
        Me.ToolStrip1 = New ToolStrip
        Me.ToolStripLabel1 = New ToolStripLabel With {.Text = "使用单位："}
        Me.tslDW = New ToolStripLabel
        Me.SplitContainer1 = New SplitContainer With {.Dock = DockStyle.Left, .Width = 160, .Panel2Collapsed = True}
        Me.tctTab = New TabControl With {.Dock = DockStyle.Fill}
        Me.TabPage1 = New TabPage With {.Text = "快捷操作"}
        Me.btnRK = New Button With {.Text = "药品入库", .Location = New Point(15, 12), .Size = New Size(120, 32)}
        Me.btnXS = New Button With {.Text = "药品退货", .Location = New Point(15, 54), .Size = New Size(120, 32)}
        Me.btnTJ = New Button With {.Text = "药品调价", .Location = New Point(15, 96), .Size = New Size(120, 32)}
        Me.btnDGYP = New Button With {.Text = "待购药品", .Location = New Point(15, 138), .Size = New Size(120, 32)}
        Me.btnYXQ = New Button With {.Text = "效期预警", .Location = New Point(15, 180), .Size = New Size(120, 32)}
        Me.btnKCCX = New Button With {.Text = "库存查询", .Location = New Point(15, 222), .Size = New Size(120, 32)}
        Me.btnHY = New Button With {.Text = "会员管理", .Location = New Point(15, 264), .Size = New Size(120, 32)}
        Me.btnMLTJ = New Button With {.Text = "进销存报表", .Location = New Point(15, 306), .Size = New Size(120, 32)}
        Me.Timer1 = New Timer(Me.components) With {.Interval = 1000, .Enabled = True}
        Me.SuspendLayout()
        Me.住院HToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.MnuRK, Me.MnuTK, Me.MnuTJ, Me.Mnu1, Me.MnuYH, Me.MnuHYHF, Me.Mnu2, Me.MnuExit})
        Me.视图VToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.工具栏ToolStripMenuItem, Me.状态栏ToolStripMenuItem, Me.控制面板ToolStripMenuItem})
        Me.查询SToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.药品库存表ToolStripMenuItem, Me.ToolStripMenuItem6, Me.入库单查询ToolStripMenuItem, Me.出库单查询ToolStripMenuItem, Me.ToolStripMenuItem3, Me.按供药单位查询ToolStripMenuItem, Me.按会员查询ToolStripMenuItem, Me.按销售员查询ToolStripMenuItem, Me.ToolStripSeparator1, Me.效期预警表ToolStripMenuItem, Me.待购药品查询ToolStripMenuItem, Me.药品进销存报表ToolStripMenuItem})
        Me.设置SToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.修改个人密码CToolStripMenuItem, Me.ToolStripMenuItem9, Me.药典管理ToolStripMenuItem, Me.药品单位设置ToolStripMenuItem, Me.药品分类设置ToolStripMenuItem1, Me.MnuJX, Me.ToolStripSeparator10, Me.供药单位设置ToolStripMenuItem, Me.销售员设置ToolStripMenuItem, Me.会员管理ToolStripMenuItem, Me.ToolStripSeparator11, Me.系统初始化ToolStripMenuItem, Me.备份数据库ToolStripMenuItem})
        Me.GSP报表ToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.药品购进记录ToolStripMenuItem, Me.药品验收记录ToolStripMenuItem, Me.医疗器械验收台帐ToolStripMenuItem, Me.进口药品质量验收台帐ToolStripMenuItem, Me.中药饮片中ToolStripMenuItem, Me.ToolStripSeparator12, Me.药品养护报表ToolStripMenuItem, Me.效期药品催销表ToolStripMenuItem})
        Me.窗口WToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.层叠CToolStripMenuItem, Me.水平平铺HToolStripMenuItem, Me.垂直平铺VToolStripMenuItem, Me.排ToolStripMenuItem, Me.ToolStripMenuItem10})
        Me.帮助HToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.帮助主题ToolStripMenuItem, Me.ToolStripMenuItem12, Me.软件注册RToolStripMenuItem, Me.ToolStripMenuItem13, Me.关于AToolStripMenuItem})
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.住院HToolStripMenuItem, Me.视图VToolStripMenuItem, Me.查询SToolStripMenuItem, Me.设置SToolStripMenuItem, Me.GSP报表ToolStripMenuItem, Me.窗口WToolStripMenuItem, Me.帮助HToolStripMenuItem})
        Me.MenuStrip1.MdiWindowListItem = Me.窗口WToolStripMenuItem
        For Each item As ToolStripMenuItem In New ToolStripMenuItem() {Me.工具栏ToolStripMenuItem, Me.状态栏ToolStripMenuItem, Me.控制面板ToolStripMenuItem}
            item.CheckOnClick = True
        Next
        Me.Tools.Items.AddRange(New ToolStripItem() {Me.tsbYYDJ, Me.ToolStripSeparator4, Me.ToolStripButton2, Me.ToolStripSeparator5, Me.tsbCFFY, Me.tsbFYCX, Me.ToolStripSeparator6, Me.tsbCYJZ, Me.ToolStripSeparator9, Me.tsbExit})
        Me.stsZT.Items.AddRange(New ToolStripItem() {Me.tslName, Me.tslUnit, Me.tslReg, Me.tslTime})
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.ToolStripLabel1, Me.tslDW})
        Me.TabPage1.Controls.AddRange(New Control() {Me.btnRK, Me.btnXS, Me.btnTJ, Me.btnDGYP, Me.btnYXQ, Me.btnKCCX, Me.btnHY, Me.btnMLTJ})
        Me.tctTab.TabPages.Add(Me.TabPage1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tctTab)
        Me.ClientSize = New Size(1000, 680)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.stsZT)
        Me.Controls.Add(Me.Tools)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "药品进销存系统"
        Me.WindowState = FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
