Imports System.Data.OleDb

Public Class FrmBZDW

    Dim db As Database
    Dim Conn As OleDbConnection
    Dim isAdd As Boolean
    Dim dt As DataTable
    Dim strFill As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        Call DataInit()
    End Sub

    Private Sub dgvInfo_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvInfo.CellMouseDoubleClick
        ' Double-click reuses the edit button's handler but passes Nothing for sender and args, so
        ' tsbEdit_Click must not read either. The clicked cell is not passed on.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub
End Class
