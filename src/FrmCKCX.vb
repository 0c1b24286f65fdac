Imports System.Data.OleDb

Public Class FrmCKCX
    Dim db As Database
    Dim ds As DataView
    Dim dt As DataTable
    ''' <summary>
    ''' Each toolbar button sets this WHERE fragment before calling ShowSales, and every ? in it
    ''' must get one value, in order, from the call.
    ''' </summary>
    Dim Wheresql1 As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmCKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        db.InitQuery(tsbLB, dtpBegin, dtpEnd)
        ' Runs the dated query once at startup, using the dates and category that InitQuery has
        ' set up.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    Private Sub ShowSales(ByVal ParamArray values() As Object)
        ' JE is worked out per line as quantity times price, so 3 at 2.5 gives 7.5.
        ds = db.RunSelectSQL("SELECT b.DJH, b.RQ, b.HYKH, b.XSY, d.YPID, y.Name, y.GG, y.DW, y.LB, d.PH, d.SL, d.SJ, d.SL * d.SJ AS JE FROM (SaleBill b INNER JOIN SaleBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE " & Wheresql1 & " ORDER BY b.RQ, b.DJH", values)
        ' The thirteen header texts follow the thirteen selected columns in order.
        dt = db.FillGrid(dgvInfo, ds, "单号", "日期", "会员卡号", "销售员", "编码", "名称", "规格", "单位", "类别", "批号", "数量", "售价", "金额")
        tsl0.Text = "共 " & dt.Rows.Count & " 条"
        ' Totals the SL and JE columns of the returned table into the two status labels.
        db.ShowSums(dt, tslNum, "SL", tslJE, "JE")
    End Sub

    ''' <summary>The sales lines of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' The end date is exclusive: picking the same day for both gives RQ from that day up to,
        ' but not including, the next day. The category is passed twice, and the value '全部'
        ' matches every category.
        Wheresql1 = "b.RQ >= ? AND b.RQ < ? AND (? = '全部' OR y.LB = ?)"
        ShowSales(dtpBegin.Value.ToString("yyyy-MM-dd"), dtpEnd.Value.AddDays(1).ToString("yyyy-MM-dd"), tsbLB.Text, tsbLB.Text)
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' This fragment has no placeholders, so ShowSales is called with no values and lists every
        ' sales line.
        Wheresql1 = "1 = 1"
        ShowSales()
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        db.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        db.PrintGrid(dgvInfo)
    End Sub
End Class
