Imports System.Data.OleDb
Public Class FrmYPLB

    Dim m_objDb As Database
    Dim m_Connection As OleDbConnection
    Dim m_IsNew As Boolean
    Dim m_dt As DataTable
    Dim m_Sql As String


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        PrepareRecord()

    End Sub


    ''' <summary>
    ''' Edit receives Nothing for both sender and e here, so it must not read either argument.
    ''' </summary>
    Private Sub dgvInfo_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvInfo.CellMouseDoubleClick
        Edit(Nothing, Nothing)
    End Sub
End Class
