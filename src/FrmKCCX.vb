Imports System.Data.OleDb

Public Class FrmKCCX
    '定义数据库对象
    Dim db As New Database
    '用于进行数据的显示、排序、搜索等
    Dim view As DataView
    '用于记录所有数据
    Dim dt As DataTable
    '用于记录类别名
    Dim strLB As String

    Private Sub 菜单关闭事件(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once, before this form is first created or a shared member used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub
End Class
