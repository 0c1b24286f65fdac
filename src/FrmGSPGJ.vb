''' <summary>
''' Dated, category-filtered compliance report with export and print.
''' </summary>
Public Class FrmGSPGJ
    Dim dbA As Database
    Dim dvA As DataView
    Dim dtA As DataTable
    Dim pLBID As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Ten columns, paired in order with the ten captions both queries pass beside them.
    ''' </summary>
    Private Const GJCols As String = "b.RQ, b.GY, y.Name, y.GG, y.CS, d.PZWH, d.PH, d.SL, d.JJ, d.CGY"

    ''' <summary>The record as plain text, a line a receipt line, for the second tab.</summary>
    Private Sub ShowText()
        ' Takes its table from the grid after a query has filled it, so it runs last in each query
        ' handler.
        Dim grid As DataTable = dbA.GridTable(dgvInfo)
        ' First line: column names joined by tabs; then each row's values joined by tabs, rows
        ' separated by CRLF, so with no rows the text is the header plus a trailing CRLF.
        TextBox1.Text = String.Join(vbTab, grid.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & vbCrLf & String.Join(vbCrLf, grid.Rows.Cast(Of DataRow).Select(Function(r) String.Join(vbTab, r.ItemArray)))
    End Sub

    Private Sub FrmGSPGJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbA = New Database
        ' Sets up the category box and date pickers before the first query, which reads tsbLB.Text
        ' and both date values.
        dbA.InitQuery(tsbLB, dtpBegin, dtpEnd)
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The purchase record of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        dtA = dbA.InLinesOf(dgvInfo, GJCols, "购进日期,供货单位,品名,规格,生产厂家,批准文号,批号,数量,进价,采购员", tsbLB.Text, dtpBegin.Value, dtpEnd.Value)
        tslNum.Text = dtA.Rows.Count
        Call ShowText()
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' The condition 1 = 1 matches every row, so category and dates are ignored.
        dtA = dbA.InLines(dgvInfo, GJCols, "购进日期,供货单位,品名,规格,生产厂家,批准文号,批号,数量,进价,采购员", "1 = 1")
        tslNum.Text = dtA.Rows.Count
        Call ShowText()
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        dbA.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        dbA.PrintGrid(dgvInfo)
    End Sub
End Class
