''' <summary>
''' Grid of drugs to order, with export and print buttons.
''' </summary>
Public Class FrmDGYP
    Dim dbA As Database
    Dim dvA As DataView
    Dim dvA2 As DataView
    Dim dtA As DataTable

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click

        Me.Close()

    End Sub

    Private Sub FrmDGYP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbA = New Database
        ' The list shows at once on load; the handler ignores its Nothing arguments.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The drugs whose stock held is below their lower limit, with the quantity short.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' LEFT JOIN with COALESCE counts a drug with no stock rows as 0: stock rows 3 and 4 under
        ' limit 10 give KC 7 and DG 3, while limit 0 with no stock fails 0 < 0 and is left out.
        dvA = dbA.RunSelectSQL("SELECT y.ID, y.Name, y.GG, y.DW, y.CS, COALESCE(SUM(s.SL), 0) AS KC, y.XX, y.XX - COALESCE(SUM(s.SL), 0) AS DG FROM DrugInfo y LEFT JOIN Stock s ON s.YPID = y.ID GROUP BY y.ID, y.Name, y.GG, y.DW, y.CS, y.XX HAVING COALESCE(SUM(s.SL), 0) < y.XX ORDER BY y.ID")
        ' The eight captions pair in order with the eight SELECT columns.
        dtA = dbA.FillGrid(dgvInfo, dvA, "编码", "名称", "规格", "单位", "生产厂家", "库存", "库存下限", "待购数量")
        tslNum.Text = dtA.Rows.Count
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        dbA.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        dbA.PrintGrid(dgvInfo)
    End Sub
End Class
