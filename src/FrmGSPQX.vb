Imports System.Data.OleDb
''' <summary>
''' Shows acceptance lines in a grid filtered by category and date range, with a row count, export
''' and print. Loading creates the single Database helper that all handlers share, prepares the
''' category and date controls, selects a fixed category and fills the grid at once.
''' </summary>
Public Class FrmGSPQX
    Private m_DB As Database
    Private m_dvInfo As DataView
    Private m_DT As DataTable
    Private ls_SQL As String

    Private Sub FrmGSPQX_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmGSPQX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_DB = New Database
        m_DB.InitQuery(tsbLB, dtpBegin, dtpEnd)
        m_DB.SelectKind(tsbLB, "器械")
        ' Must follow InitQuery and SelectKind, since the query reads the category text and picker
        ' values they set.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The acceptance lines of medical devices of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        m_DT = m_DB.InLinesOf(dgvInfo, Database.YSCols, Database.YSHeads, tsbLB.Text, dtpBegin.Value, dtpEnd.Value)
        tslNum.Text = m_DT.Rows.Count
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' Passing 1 = 1 matches every row, ignoring the chosen category and dates.
        m_DT = m_DB.InLines(dgvInfo, Database.YSCols, Database.YSHeads, "1 = 1")
        tslNum.Text = m_DT.Rows.Count
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        m_DB.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        m_DB.PrintGrid(dgvInfo)
    End Sub
End Class
