Imports System.Data.OleDb
Public Class FrmGYDW

  '创建局部变量.
  Private DB As New Database
  Dim conn As OleDbConnection
  Dim csAdd As Boolean '定义添加记录
  Dim dt As DataTable
  Dim str As String

  Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
    CloseForm()
  End Sub

  Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Handles CellContentClick, not CellClick, and passes Nothing, so tsbEdit_Click must not use
  ''' sender or e.
  ''' </summary>
  Private Sub dgvInfo_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentClick
    tsbEdit_Click(Nothing, Nothing)
  End Sub

End Class
