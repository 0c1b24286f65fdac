Imports System.Data.SqlClient
Public Class FrmGSPZY
    ''' <summary>
    ''' db is created in the Load handler, and the toolbar handlers rely on it being there.
    ''' </summary>
    Dim db As Database
    Dim dv As DataView
    Dim dt As System.Data.DataTable
    Dim str1 As String

    ''' <summary>
    ''' Runs once, before the first FrmGSPZY instance is created.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmGSPZY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        db.InitQuery(tsbLB, dtpBegin, dtpEnd)
        ' SelectKind runs after InitQuery has set up tsbLB and before the first query, so any
        ' category it sets is the one tsbBegin_Click reads from tsbLB.Text.
        db.SelectKind(tsbLB, "饮片")
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The acceptance lines of herbal pieces of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        dt = db.InLinesOf(dgvInfo, Database.YSCols, Database.YSHeads, tsbLB.Text, dtpBegin.Value, dtpEnd.Value)
        ' Only the line count is shown here, and no summary table is built from dt.
        tslNum.Text = dt.Rows.Count
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' "1 = 1" matches every line, whatever the dates and the category.
        dt = db.InLines(dgvInfo, Database.YSCols, Database.YSHeads, "1 = 1")
        tslNum.Text = dt.Rows.Count
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        ' Exports the grid as it was last filled, by either query handler.
        db.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        db.PrintGrid(dgvInfo)
    End Sub
End Class
