Imports System.Data.OleDb

Public Class FrmYPRK
    '声明数据规则
    '生成一个空 DataTable。
    Dim dt As DataTable

    '声明功能类
    Dim db As Database
    '初始化dv
    Dim dv As DataView
#Region " 变量声明 "
    '定义数据库连接
    Private conn As OleDbConnection
    '定义一访问进货单据信息的DataView
    Dim dvJH As DataView

    '定义一访问付款方式的DataView
    Dim dvFKFS As DataView
    '定义一贮存单号的字符串
    Dim arrHH As String
    Private mIndex As Integer
    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of System.IO.Stream)

#End Region

    ''' <summary>
    ''' Runs once, before the first FrmYPRK instance is created, so PriveRexSoft.Startup() always
    ''' precedes any instance code of this form.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
