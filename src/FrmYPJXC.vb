Imports Microsoft.Reporting.WinForms
''' <summary>
''' Report form for purchases, sales and stock between the begin and end dates.
''' </summary>
Public Class FrmYPJXC
    Dim m_objDb As Database
    Dim m_dv1 As System.Data.DataView
    Dim m_dv2 As System.Data.DataView
    Dim m_dv3 As System.Data.DataView
    Dim m_dv4 As System.Data.DataView

    Dim m_dt As DataTable

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmYPJXC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_objDb = New Database
        m_objDb.InitQuery(Nothing, dtpBegin, dtpEnd)
    End Sub

    ''' <summary>Each drug's received, returned and sold quantities and amounts from date a up to date b.</summary>
    Private Function Moves(ByVal a As String, ByVal b As String) As DataView
        ' Each UNION ALL branch fills only its own two columns and zeros the rest, so GROUP BY
        ' gives one row per YPID with all six sums; a and b are passed three times because each
        ' branch has two placeholders, and every range is half-open (RQ >= a, RQ < b).
        Return m_objDb.RunSelectSQL("SELECT YPID, SUM(RK) AS RK, SUM(RKJE) AS RKJE, SUM(TK) AS TK, SUM(TKJE) AS TKJE, SUM(XS) AS XS, SUM(XSJE) AS XSJE FROM (" &
            "SELECT d.YPID, d.SL AS RK, d.SL * d.JJ AS RKJE, 0 AS TK, 0 AS TKJE, 0 AS XS, 0 AS XSJE FROM InBill b INNER JOIN InBillDetail d ON b.DJH = d.DJH WHERE b.RQ >= ? AND b.RQ < ? UNION ALL " &
            "SELECT d.YPID, 0, 0, d.SL, d.SL * d.JJ, 0, 0 FROM BackBill b INNER JOIN BackBillDetail d ON b.DJH = d.DJH WHERE b.RQ >= ? AND b.RQ < ? UNION ALL " &
            "SELECT d.YPID, 0, 0, 0, 0, d.SL, d.SL * d.SJ FROM SaleBill b INNER JOIN SaleBillDetail d ON b.DJH = d.DJH WHERE b.RQ >= ? AND b.RQ < ?) GROUP BY YPID", a, b, a, b, a, b)
    End Function

    Private Shared Function Qty(ByVal dv As DataView, ByVal id As Object, ByVal col As String) As Double
        ' FindRows searches on the sort key, so Sort must be YPID first; a drug with no row yields
        ' 0.
        dv.Sort = "YPID"
        Dim rows() As DataRowView = dv.FindRows(id)
        Return If(rows.Length = 0, 0, Val(rows(0)(col).ToString))
    End Function

    ''' <summary>
    ''' Opening stock (the last carried-forward stock and what moved since), received, returned,
    ''' sold and closing stock of each drug in the dates.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim b As String = dtpBegin.Value.ToString("yyyy-MM-dd")
        ' The begin date is passed as yyyy-MM-dd text, and yf is the latest StockMonth period not
        ' after it.
        Dim yf As String = m_objDb.RunSelectSQL("SELECT MAX(YF) FROM StockMonth WHERE YF <= ?", b)(0)(0).ToString
        m_dv1 = m_objDb.RunSelectSQL("SELECT YPID, SL FROM StockMonth WHERE YF = ?", yf)
        ' Movements from yf up to but not including b bridge the carried stock to the begin date:
        ' carried 100, received 20, returned 5 and sold 30 give an opening of 85.
        m_dv2 = Moves(yf, b)
        ' Adding a day to the end date makes the half-open range include bills dated on the end
        ' day itself.
        m_dv3 = Moves(b, dtpEnd.Value.AddDays(1).ToString("yyyy-MM-dd"))
        m_dv4 = m_objDb.RunSelectSQL("SELECT ID, Name, GG, DW FROM DrugInfo ORDER BY ID")
        m_dt = m_objDb.NewTable("ID,Name,GG,DW,QC,RK,RKJE,TK,TKJE,XS,XSJE,QM", "QC,RK,RKJE,TK,TKJE,XS,XSJE,QM")
        ' Looping over DrugInfo lists every drug, and a drug with no stock or movement gets 0 from
        ' each Qty call.
        For Each y As DataRowView In m_dv4
            Dim qc As Double = Qty(m_dv1, y("ID"), "SL") + Qty(m_dv2, y("ID"), "RK") - Qty(m_dv2, y("ID"), "TK") - Qty(m_dv2, y("ID"), "XS")
            Dim m() As Double = {"RK", "RKJE", "TK", "TKJE", "XS", "XSJE"}.Select(Function(c) Qty(m_dv3, y("ID"), c)).ToArray
            ' Closing = opening + received − returned − sold, e.g. 85 + 40 − 0 − 25 = 100.
            m_dt.Rows.Add(y("ID"), y("Name"), y("GG"), y("DW"), qc, m(0), m(1), m(2), m(3), m(4), m(5), qc + m(0) - m(2) - m(4))
        Next
        m_objDb.FillGrid(dgvInfo, m_dt.DefaultView, "编码", "名称", "规格", "单位", "期初数量", "入库数量", "入库金额", "退货数量", "退货金额", "销售数量", "销售金额", "期末数量")
        lblTitle.Text = "药品进销存报表  " & b & " 至 " & dtpEnd.Value.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>Carries the closing stock forward into StockMonth as the next period's opening.</summary>
    Private Sub btnJZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJZ.Click
        ' Recomputes m_dt first, so the closing stock matches the dates currently in the pickers.
        Call btnFind_Click(Nothing, Nothing)
        ' The next period starts the day after the end date, which btnFind_Click finds as yf when
        ' a later report begins on that day.
        Dim yf As String = dtpEnd.Value.AddDays(1).ToString("yyyy-MM-dd")
        ' Rows already at this date are deleted first, so the carry-forward can be repeated for
        ' the same end date without duplicate rows; all commands go to RunInOne together.
        Dim cmds As New List(Of Object()) From {New Object() {"DELETE FROM StockMonth WHERE YF = ?", yf}}
        ' Math.Max keeps Maximum at least 1 when there are no drugs.
        pgbJD.Maximum = Math.Max(1, m_dt.Rows.Count)
        pgbJD.Value = 0
        For Each r As DataRow In m_dt.Rows
            cmds.Add({"INSERT INTO StockMonth (YF, YPID, SL) VALUES (?, ?, ?)", yf, r("ID"), r("QM")})
            pgbJD.Value += 1
        Next
        m_objDb.RunInOne(cmds)
        MsgBox("期末库存已结转为 " & yf & " 起的期初库存。", MsgBoxStyle.Information, "结转")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_objDb.PrintGrid(dgvInfo)
    End Sub
End Class
