Imports System.Data.OleDb
''' <summary>
''' Partial class: the date pickers, supplier combo, batch box and grid are declared in the designer
''' file.
''' </summary>
Public Class FrmGYCX

#Region "声明变量"
  Private DB As New Database
  Dim dtPhone As DataView
  Private dtInfo As DataTable
  Dim str As String
#End Region

#Region "自定义函数"


#End Region

#Region "按钮功能函数"

#End Region


  Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
    Me.Close()
  End Sub
End Class
