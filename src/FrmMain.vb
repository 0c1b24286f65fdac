Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System
Imports System.Data
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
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

#Region "窗口"

    ''' <summary>
    ''' LayoutMdi arranges only MDI child windows; with none open nothing changes.
    ''' </summary>
    Private Sub 层叠CToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub 水平平铺HToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub 垂直平铺VToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    ''' <summary>
    ''' ArrangeIcons only lines up minimized child windows; the others keep their place.
    ''' </summary>
    Private Sub 排ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

#End Region

#Region "退出"

    ''' <summary>
    ''' Close raises FormClosing, so an exit can still be cancelled there; the Exit menu item
    ''' behaves the same.
    ''' </summary>
    Private Sub tsbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub MnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#End Region

#Region "快捷方式"

    ''' <summary>
    ''' Toolbar and quick buttons forward with Nothing for sender and e, so the Feature handlers
    ''' they call must not read either argument.
    ''' </summary>
    Private Sub tsbYYDJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature1_Click(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature2_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbCFFY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature3_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbFYCX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature4_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbCYJZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature5_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature1_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature2_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature3_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature5_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature6_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature7_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature8_Click(Nothing, Nothing)
    End Sub

    Private Sub QuickFeature9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Feature9_Click(Nothing, Nothing)
    End Sub

#End Region

#Region "帮助"

    Private Sub 帮助主题ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Relative name: looked up from the current working directory and opened through the
        ' shell's .chm association; a missing file throws here.
        Process.Start("help.chm")
    End Sub

#End Region

End Class
