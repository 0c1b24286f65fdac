Imports System.Data
Imports System.Data.OleDb

Public Class FrmXSY
    ''' <summary>
    ''' Each form instance creates its own Database object.
    ''' </summary>
    Private MyDatabase As New Database
    Private MyConnection As OleDbConnection
    Private IsNew As Boolean        '判断添加还是修改
    Private MyInitDS As DataTable
    Private SortField As String     '字段
#Region "事件"
    ''' <summary>
    ''' 新增销售员
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        Me.NewSalesman()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        ' Passes Nothing for sender and e, so tsbEdit_Click must not read either. Header-cell
        ' double-clicks (RowIndex -1) also reach it.
        Me.tsbEdit_Click(Nothing, Nothing)
    End Sub

#End Region


End Class
