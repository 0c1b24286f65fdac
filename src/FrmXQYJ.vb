Imports System.Data
Imports System.Data.OleDb

Public Class FrmXQYJ
    ''' <summary>
    ''' Each form instance creates its own Database object, which no other form shares.
    ''' </summary>
    Private MyDatabase As New Database
    Private MyDataViewEx As DataView            '视图
    Private MyInitDS As DataTable               '数据表
    Private SortField As String

#Region "事件"
    ''' <summary>
    ''' 关闭窗口
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

#End Region

End Class
