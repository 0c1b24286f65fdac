Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System
Imports System.Data
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Assigned only when the form closes, to run the automatic backup.
    ''' </summary>
    Dim db As Database '声明连接类变量
    Dim dvMain As DataView '声明全局变量
    Dim dvSecond As DataView '全局变量
    Dim conn As OleDbConnection '全局变量
    Dim dbIsCurrent As Boolean 'True库正常,False需要升级
#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Shared constructor: runs once, before the first FrmMain is created or any shared member is
    ''' used, so Startup() always comes before InitializeComponent.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub
#End Region

#Region "主窗口"

    ''' <summary>
    ''' Fills the status strip from Database's shared values, then restores the layout the user last
    ''' chose. GetSetting returns a string, and comparing it with 1 converts it to a number: a
    ''' stored "0" gives False, which hides the bar and unchecks its menu item, while a missing
    ''' value falls back to 1, which shows it.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tslName.Text = "操作员：" & Database.StrUser
        ' tslUnit and tslDW both show the same unit value.
        tslUnit.Text = Database.strDW
        tslDW.Text = Database.strDW
        ' IIf evaluates both branches before choosing, which is harmless here because both are
        ' constant strings.
        tslReg.Text = IIf(Database.blnReg, "已注册", "试用版")
        ' Seeds the clock so it shows the time before Timer1 first ticks.
        tslTime.Text = Now.ToString
        ' The View menu's choices are kept in the settings that Main writes on the first run.
        Tools.Visible = GetSetting("TelveRenV5", "ypjxc", "Tools", 1) = 1
        ' Visibility is set before the menu checks below. When a Checked value differs from its
        ' designer default, the CheckedChanged handler runs, sets the same visibility again and
        ' saves the same value back.
        stsZT.Visible = GetSetting("TelveRenV5", "ypjxc", "ZTL", 1) = 1
        SplitContainer1.Visible = GetSetting("TelveRenV5", "ypjxc", "Tab", 1) = 1
        工具栏ToolStripMenuItem.Checked = GetSetting("TelveRenV5", "ypjxc", "Tools", 1) = 1
        状态栏ToolStripMenuItem.Checked = GetSetting("TelveRenV5", "ypjxc", "ZTL", 1) = 1
        控制面板ToolStripMenuItem.Checked = GetSetting("TelveRenV5", "ypjxc", "Tab", 1) = 1
    End Sub

    ''' <summary>
    ''' Runs only after closing has gone through, so a close cancelled in FormClosing never triggers
    ''' a backup. The default of 0 means no backup when the setting is missing.
    ''' </summary>
    Private Sub FrmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' AutoBak (Main writes 1 on the first run) backs the database up into Backup beside the program.
        If GetSetting("TelveRenV5", "ypjxc", "AutoBak", 0) = 1 Then
            ' BaseDirectory is the program's folder, so the backup location does not depend on the
            ' current working directory, unlike the help file below.
            Dim folder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Backup")
            ' CreateDirectory does nothing when the folder already exists, so this is safe on
            ' every close.
            IO.Directory.CreateDirectory(folder)
            ' A fresh Database instance is created here because the field is not set anywhere else
            ' in this form.
            db = New Database
            db.Backup(folder)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tslTime.Text = Now.ToString
    End Sub

    ''' <summary>
    ''' Each toggle shows or hides its bar at once and stores 1 or 0 under the same key that
    ''' FrmMain_Load reads. Turning the toolbar off stores "0", so the toolbar stays hidden on the
    ''' next start.
    ''' </summary>
    Private Sub 工具栏ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 工具栏ToolStripMenuItem.CheckedChanged
        Tools.Visible = 工具栏ToolStripMenuItem.Checked
        SaveSetting("TelveRenV5", "ypjxc", "Tools", IIf(工具栏ToolStripMenuItem.Checked, 1, 0))
    End Sub

    ''' <summary>
    ''' Same pattern as the toolbar toggle, using the ZTL key for the status strip.
    ''' </summary>
    Private Sub 状态栏ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 状态栏ToolStripMenuItem.CheckedChanged
        stsZT.Visible = 状态栏ToolStripMenuItem.Checked
        SaveSetting("TelveRenV5", "ypjxc", "ZTL", IIf(状态栏ToolStripMenuItem.Checked, 1, 0))
    End Sub

    ''' <summary>
    ''' Same pattern again, using the Tab key for the side panel in SplitContainer1.
    ''' </summary>
    Private Sub 控制面板ToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 控制面板ToolStripMenuItem.CheckedChanged
        SplitContainer1.Visible = 控制面板ToolStripMenuItem.Checked
        SaveSetting("TelveRenV5", "ypjxc", "Tab", IIf(控制面板ToolStripMenuItem.Checked, 1, 0))
    End Sub

#End Region

#Region "窗口"

    ''' <summary>
    ''' LayoutMdi arranges only MDI child windows; with none open nothing changes.
    ''' </summary>
    Private Sub 层叠CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 层叠CToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub 水平平铺HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 水平平铺HToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub 垂直平铺VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 垂直平铺VToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' ArrangeIcons only lines up minimized child windows; the others keep their place.
    ''' </summary>
    Private Sub 排ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 排ToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

#End Region

#Region "退出"

    ''' <summary>
    ''' Close raises FormClosing, so an exit can still be cancelled there; the Exit menu item
    ''' behaves the same.
    ''' </summary>
    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExit.Click
        ' Both exit paths go through Close, so the AutoBak check in FrmMain_FormClosed runs either
        ' way.
        Me.Close()
    End Sub

    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExit.Click
        Me.Close()
    End Sub

#End Region

#Region "快捷方式"

    ''' <summary>Opens a screen as a child window of the main window.</summary>
    Private Sub OpenChild(ByVal frm As Form)
        ' Setting MdiParent needs this form to be an MDI container, or it throws. Every call shows
        ' a new window, so choosing the same screen twice opens two copies.
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>Each menu item carries the type of the screen it opens in its Tag.</summary>
    Private Sub MenuScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRK.Click, MnuTK.Click, MnuTJ.Click, MnuYH.Click, MnuHYHF.Click, 药品库存表ToolStripMenuItem.Click, 入库单查询ToolStripMenuItem.Click, 出库单查询ToolStripMenuItem.Click, 按供药单位查询ToolStripMenuItem.Click, 按会员查询ToolStripMenuItem.Click, 按销售员查询ToolStripMenuItem.Click, 效期预警表ToolStripMenuItem.Click, 待购药品查询ToolStripMenuItem.Click, 药品进销存报表ToolStripMenuItem.Click, 修改个人密码CToolStripMenuItem.Click, 药典管理ToolStripMenuItem.Click, 药品单位设置ToolStripMenuItem.Click, 药品分类设置ToolStripMenuItem1.Click, MnuJX.Click, 供药单位设置ToolStripMenuItem.Click, 销售员设置ToolStripMenuItem.Click, 会员管理ToolStripMenuItem.Click, 系统初始化ToolStripMenuItem.Click, 备份数据库ToolStripMenuItem.Click, 药品购进记录ToolStripMenuItem.Click, 药品验收记录ToolStripMenuItem.Click, 医疗器械验收台帐ToolStripMenuItem.Click, 进口药品质量验收台帐ToolStripMenuItem.Click, 中药饮片中ToolStripMenuItem.Click, 药品养护报表ToolStripMenuItem.Click, 效期药品催销表ToolStripMenuItem.Click, 软件注册RToolStripMenuItem.Click, 关于AToolStripMenuItem.Click
        ' The clicked item's Tag must hold the System.Type of a Form that has a parameterless
        ' constructor. Activator.CreateInstance builds it, and the result is converted to Form
        ' when it is passed. A Tag of Nothing, or a type that is not a Form, throws here instead
        ' of opening a screen.
        OpenChild(Activator.CreateInstance(CType(sender, ToolStripItem).Tag))
    End Sub

    ''' <summary>
    ''' This and the handlers below have no Handles clause; they are reached only through the
    ''' toolbar and quick buttons in this file, and each one creates a new screen.
    ''' </summary>
    Private Sub YPRK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmYPRK)
    End Sub

    Private Sub YPTK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmYPTK)
    End Sub

    Private Sub YPTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmYPTJ)
    End Sub

    Private Sub RKCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmRKCX)
    End Sub

    Private Sub DGYP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmDGYP)
    End Sub

    Private Sub XQYJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmXQYJ)
    End Sub

    Private Sub KCCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmKCCX)
    End Sub

    Private Sub HYGL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmHYGL)
    End Sub

    Private Sub YPJXC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenChild(New FrmYPJXC)
    End Sub

    ''' <summary>
    ''' Toolbar and quick buttons forward with Nothing for sender and e, so the handlers they
    ''' call must not read either argument.
    ''' </summary>
    Private Sub tsbYYDJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbYYDJ.Click
        ' The toolbar button and btnRK both lead to FrmYPRK, so a change to this screen affects
        ' both entry points.
        YPRK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shares its target, FrmYPTK, with btnXS.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        YPTK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shares its target, FrmYPTJ, with btnTJ.
    ''' </summary>
    Private Sub tsbCFFY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCFFY.Click
        YPTJ_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' RKCX_Click has no quick-button twin; only this toolbar button reaches it.
    ''' </summary>
    Private Sub tsbFYCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFYCX.Click
        RKCX_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shares its target, FrmDGYP, with btnDGYP.
    ''' </summary>
    Private Sub tsbCYJZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCYJZ.Click
        DGYP_Click(Nothing, Nothing)
    End Sub

    Private Sub btnRK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRK.Click
        YPRK_Click(Nothing, Nothing)
    End Sub

    Private Sub btnXS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXS.Click
        YPTK_Click(Nothing, Nothing)
    End Sub

    Private Sub btnTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTJ.Click
        YPTJ_Click(Nothing, Nothing)
    End Sub

    Private Sub btnDGYP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDGYP.Click
        DGYP_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' XQYJ_Click is reached only through this quick button.
    ''' </summary>
    Private Sub btnYXQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYXQ.Click
        XQYJ_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' KCCX_Click is reached only through this quick button.
    ''' </summary>
    Private Sub btnKCCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKCCX.Click
        KCCX_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' HYGL_Click is reached only through this quick button.
    ''' </summary>
    Private Sub btnHY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHY.Click
        HYGL_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens FrmYPJXC, the screen created by YPJXC_Click.
    ''' </summary>
    Private Sub btnMLTJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMLTJ.Click
        YPJXC_Click(Nothing, Nothing)
    End Sub

#End Region

#Region "帮助"

    ''' <summary>
    ''' Process.Start fails with an exception if no program is registered for .chm files.
    ''' </summary>
    Private Sub 帮助主题ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助主题ToolStripMenuItem.Click
        ' Relative name: looked up from the current working directory and opened through the
        ' shell's .chm association; a missing file throws here.
        Process.Start("help.chm")
    End Sub

#End Region

End Class
