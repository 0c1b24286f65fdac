''' <summary>The queries: receipts FrmRKCX, sales FrmCKCX, stock FrmKCCX, by supplier FrmGYCX, by salesman FrmXSYCX.</summary>
Public Class QueryTests
    ''' <summary>
    ''' Seeds two categories, two drugs, two suppliers and two salesmen, then bills: R1 and R3 are
    ''' dated today and R2 two months back, so a default date range picks up only R1 and R3, while
    ''' the "all" buttons also reach R2.
    ''' </summary>
    Public Sub New()
        NewDb()
        Dim db As New Database
        db.RunSQL("INSERT INTO DrugClass (ID, Name) VALUES ('1', '西药'), ('2', '中成药')")
        db.RunSQL("INSERT INTO DrugInfo (ID, Name, LB, PFJ, LSJ) VALUES ('001', '布洛芬片', '西药', 9, 12), ('002', '板蓝根颗粒', '中成药', 14, 18)")
        db.RunSQL("INSERT INTO SupplierInfo (ID, Name) VALUES ('1', '华东医药'), ('2', '国药控股')")
        db.RunSQL("INSERT INTO SalesmanInfo (ID, Name, PY) VALUES ('01', '赵六', 'ZL'), ('02', '钱七', 'QQ')")
        db.RunSQL("INSERT INTO InBill (DJH, RQ, GY) VALUES ('R1', ?, '华东医药'), ('R2', ?, '华东医药'), ('R3', ?, '国药控股')", Today.ToString("yyyy-MM-dd"), Today.AddMonths(-2).ToString("yyyy-MM-dd"), Today.ToString("yyyy-MM-dd"))
        db.RunSQL("INSERT INTO InBillDetail (DJH, YPID, PH, SL, JJ, PFJ, LSJ) VALUES ('R1', '001', 'B1', 10, 6, 9, 12), ('R1', '002', 'K1', 5, 10, 14, 18), ('R2', '001', 'B0', 3, 6, 9, 12), ('R3', '002', 'K2', 2, 10, 14, 18)")
        ' Batch B0 holds zero units, and the stock query leaves it out of its grid.
        db.RunSQL("INSERT INTO Stock (YPID, PH, YXQ, SL, JJ) VALUES ('001', 'B1', '2028-01-01', 10, 6), ('002', 'K1', '2028-01-01', 5, 10), ('001', 'B0', '2027-01-01', 0, 6)")
        db.RunSQL("INSERT INTO SaleBill (DJH, RQ, XSY) VALUES ('S1', ?, '01'), ('S2', ?, '02')", Today.ToString("yyyy-MM-dd"), Today.ToString("yyyy-MM-dd"))
        db.RunSQL("INSERT INTO SaleBillDetail (DJH, YPID, SL, SJ) VALUES ('S1', '001', 2, 12), ('S1', '002', 1, 18), ('S2', '001', 1, 12)")
    End Sub

    <Fact>
    Public Sub ReceiptQueryListsTheMonthAndCategoryWithTotalsAndFindsABatch()
        Dim frm = CType(Open("入库单查询ToolStripMenuItem"), FrmRKCX)
        ' R1 has two lines and R3 one, so three rows, with quantity 10 + 5 + 2 = 17.
        Assert.Equal(3, frm.dgvInfo.Rows.Count)
        Assert.Equal("17.00", frm.tslNum.Text)
        ' Purchase amount is SL times JJ: 10×6 + 5×10 + 2×10 = 130.
        Assert.Equal("130.00", frm.tslJJ.Text)
        ' Retail amount uses LSJ: 10×12 + 5×18 + 2×18 = 246, and tsl6 holds the difference, 246 −
        ' 130 = 116.
        Assert.Equal("246.00", frm.tslJE.Text)
        Assert.Equal("116.00", frm.tsl6.Text)
        ' With 西药 chosen and the query rerun, only R1's ten units of drug 001 remain.
        frm.tsbLB.SelectedItem = "西药"
        frm.tsbBegin.PerformClick()
        Assert.Equal("10.00", frm.tslNum.Text)
        ' tsbAll drops both the date range and the chosen category, so all four detail lines show,
        ' R2's included.
        frm.tsbAll.PerformClick()
        Assert.Equal(4, frm.dgvInfo.Rows.Count)
        ' Batch B0 was received only on R2, so the batch search finds exactly that bill.
        frm.tstPH.Text = "B0"
        frm.tsbPH.PerformClick()
        Assert.Equal("R2", frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Single.Cells(0).Value)
    End Sub

    <Fact>
    Public Sub SalesQueryTotalsCountAndAmount()
        Dim frm = CType(Open("出库单查询ToolStripMenuItem"), FrmCKCX)
        ' S1 has two lines and S2 one; amount is SL times SJ: 2×12 + 1×18 + 1×12 = 54.
        Assert.Equal("共 3 条", frm.tsl0.Text)
        Assert.Equal("54.00", frm.tslJE.Text)
        ' Only S1's single unit of 板蓝根颗粒 at 18 is 中成药.
        frm.tsbLB.SelectedItem = "中成药"
        frm.tsbBegin.PerformClick()
        Assert.Equal("18.00", frm.tslJE.Text)
    End Sub

    <Fact>
    Public Sub StockQueryListsTheStockHeldByCategoryAndBatch()
        Dim frm = CType(Open("药品库存表ToolStripMenuItem"), FrmKCCX)
        ' With B0 left out, two batches show, totalling 10 + 5 = 15 units.
        Assert.Equal(2, frm.dgvInfo.Rows.Count)
        Assert.Equal("15.00", frm.tslNum.Text)
        ' Cost is SL times JJ, 60 + 50 = 110; the retail total 10×12 + 5×18 = 210 matches the
        ' drugs' LSJ, as Stock holds no retail price.
        Assert.Equal("110.00", frm.tslJJ.Text)
        Assert.Equal("210.00", frm.tslJE.Text)
        frm.txtPH.Text = "K1"
        frm.tsbPH.PerformClick()
        Assert.Equal("5.00", frm.tslNum.Text)
    End Sub

    <Fact>
    Public Sub SupplierQueryListsTheChosenSuppliersLines()
        Dim frm = CType(Open("按供药单位查询ToolStripMenuItem"), FrmGYCX)
        ' Choosing the supplier runs the query with no button press: R1's 10 + 5 units count, and
        ' R2 falls outside the default range.
        frm.tsbGY.SelectedItem = "华东医药"
        Assert.Equal("15.00", frm.tslNum.Text)
        ' Dropping the date range adds R2's 3 units, giving 18.
        frm.tsbAll.PerformClick()
        Assert.Equal("18.00", frm.tslNum.Text)
    End Sub

    <Fact>
    Public Sub SalesmanQueryFindsOneSalesmansSalesAndEachOnesTotals()
        Dim frm = CType(Open("按销售员查询ToolStripMenuItem"), FrmXSYCX)
        ' "z" is typed, then the first row of the name grid is double-clicked, which puts salesman
        ' ID 01 in the box.
        frm.txtXS.Text = "z"
        DoubleClick(frm.dgvName, 0)
        Assert.Equal("01", frm.txtXS.Text)
        frm.btnFind1.PerformClick()
        Assert.Equal(2, frm.dgvInfo1.Rows.Count)
        ' Salesman 01 sold only on S1: 2×12 + 1×18 = 42.
        Assert.Contains("42.00", frm.lblZT.Text)
        frm.TabControl1.SelectedIndex = 1
        frm.btnFind2.PerformClick()
        ' The second tab totals each salesman: 42 for 01 and 12 for 02's one unit on S2.
        Assert.Equal({42.0, 12.0}, frm.dgvInfo2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("JE").Value)))
        frm.TabControl1.SelectedIndex = 2
        frm.btnFind3.PerformClick()
        Assert.Equal(2, frm.dgvInfo3.Rows.Count)
    End Sub

    <Fact>
    Public Sub ARangeWithNoRowsGivesEmptyGridsAndZeroTotals()
        ' Every seeded bill is dated today or earlier, so a range a year ahead matches none; the
        ' stock query, which has no date range here, is emptied through a batch number that does
        ' not exist.
        Dim nextYear As Date = Today.AddYears(1)
        Dim rk = CType(Open("入库单查询ToolStripMenuItem"), FrmRKCX)
        rk.dtpBegin.Value = nextYear
        rk.dtpEnd.Value = nextYear
        rk.tsbBegin.PerformClick()
        Dim ck = CType(Open("出库单查询ToolStripMenuItem"), FrmCKCX)
        ck.dtpBegin.Value = nextYear
        ck.dtpEnd.Value = nextYear
        ck.tsbBegin.PerformClick()
        Dim gy = CType(Open("按供药单位查询ToolStripMenuItem"), FrmGYCX)
        gy.dtpBegin.Value = nextYear
        gy.dtpEnd.Value = nextYear
        ' As above, choosing the supplier runs the query by itself.
        gy.tsbGY.SelectedItem = "华东医药"
        Dim kc = CType(Open("药品库存表ToolStripMenuItem"), FrmKCCX)
        kc.txtPH.Text = "none"
        kc.tsbPH.PerformClick()
        Dim xs = CType(Open("按销售员查询ToolStripMenuItem"), FrmXSYCX)
        xs.txtXS.Text = "01"
        ' Only the start date moves; a start after every sale is enough to match nothing.
        xs.dtpBegin1.Value = nextYear
        xs.btnFind1.PerformClick()
        For Each dgv In {rk.dgvInfo, ck.dgvInfo, gy.dgvInfo, kc.dgvInfo, xs.dgvInfo1}
            Assert.Equal(0, dgv.Rows.Count)
        Next
        For Each total In {rk.tslNum, rk.tslJE, ck.tslJE, gy.tslJJ, kc.tslNum}
            Assert.Equal("0.00", total.Text)
        Next
        Assert.Contains("0.00", xs.lblZT.Text)
    End Sub
End Class
