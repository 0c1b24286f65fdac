Imports System.Data.OleDb
Imports System.Data
Partial Public Class FrmYDWH
    Private mDb As Database
    Private mDataView As DataView
    Private mConnection As OleDbConnection
    Private mFlag As Boolean
    Private mTable As DataTable
    Private mText As String

    ''' <summary>
    ''' Runs once, before the first instance of the form is created.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    '退出
    Private Sub tsbClose_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles tsbClose.Click, btnClose.Click
        Me.Close()
    End Sub

    Private Sub tsbCX_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles tsbCX.Click
        Call QueryData()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                      Handles dgvInfo.CellDoubleClick
        ' Double-clicking a row reuses the edit toolbar handler, passing Nothing for sender
        ' and e.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same query as the search button.
    ''' </summary>
    Private Sub tsbBr_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles tsbBr.Click
        Call QueryData()
    End Sub
End Class
