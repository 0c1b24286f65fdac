Imports System.Data.SqlClient
Public Class FrmGSPYS
    ''' <summary>
    ''' The Load handler creates db, and every other handler here calls it, so none of them can run
    ''' before the form has loaded.
    ''' </summary>
    Dim db As Database
    Dim dv As DataView
    Dim dt1 As System.Data.DataTable
    Dim dt2 As System.Data.DataTable
    Dim str1 As String
    Dim str2 As String

    ''' <summary>
    ''' Shared constructor: Startup runs once, before the first FrmGSPYS is created.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>The second tab: the listed lines counted by conclusion and acceptor.</summary>
    Private Sub ShowSummary()
        ' The summary table is rebuilt on each call, so it always reflects the current dt1; dt1
        ' must already be filled by one of the query handlers.
        dt2 = db.NewTable("YSJL,YSR,NUM,SL", "NUM,SL")
        ' Rows are grouped by the pair of YSJL and YSR as text, and Key makes equal pairs share
        ' one group. Each group adds one row with its line count and the sum of SL. Val turns text
        ' that is not numeric into 0, so for three lines with the same pair and SL "2", "3" and
        ' "abc", the row gets NUM 3 and SL 5.
        For Each g In dt1.Rows.Cast(Of DataRow).GroupBy(Function(r) New With {Key .YSJL = r("YSJL").ToString, Key .YSR = r("YSR").ToString})
            dt2.Rows.Add(g.Key.YSJL, g.Key.YSR, g.Count, g.Sum(Function(r) Val(r("SL").ToString)))
        Next
        db.FillGrid(dgvYS, dt2.DefaultView, "验收结论", "验收人", "笔数", "数量")
    End Sub

    Private Sub FrmGSPYS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        db.InitQuery(tsbLB, dtpBegin, dtpEnd)
        ' The first date-range query runs as the form opens, so both grids are filled; the handler
        ' never reads sender or e.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The acceptance record of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        dt1 = db.InLinesOf(dgvInfo, Database.YSCols, Database.YSHeads, tsbLB.Text, dtpBegin.Value, dtpEnd.Value)
        tslNum.Text = dt1.Rows.Count
        Call ShowSummary()
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' The condition "1 = 1" matches every line, so the dates and category are ignored.
        dt1 = db.InLines(dgvInfo, Database.YSCols, Database.YSHeads, "1 = 1")
        tslNum.Text = dt1.Rows.Count
        ' The summary is recomputed after every query so the second tab matches the listed lines.
        Call ShowSummary()
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        db.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        db.PrintGrid(dgvInfo)
    End Sub
End Class
