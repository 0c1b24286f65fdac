''' <summary>Expiry warning FrmXQYJ, drugs to order FrmDGYP, stock care FrmYPYH, stock report FrmYPJXC.</summary>
Public Class StockTests
    Private ReadOnly db As New Database

    Public Sub New()
        NewDb()
        ' StrUser is Shared, so each test sets it again before any screen opens.
        Database.StrUser = "系统管理员"
        db.RunSQL("INSERT INTO DrugClass (ID, Name) VALUES ('1', '西药'), ('2', '中成药')")
        ' XX is each drug's lower stock limit: 001 holds 10 against 20, and 002 holds 5 against 3.
        db.RunSQL("INSERT INTO DrugInfo (ID, Name, LB, XX) VALUES ('001', '布洛芬片', '西药', 20), ('002', '板蓝根颗粒', '中成药', 3)")
        ' B1 expires in a month and K1 in a year.
        db.RunSQL("INSERT INTO Stock (YPID, PH, YXQ, SL, JJ) VALUES ('001', 'B1', ?, 10, 6), ('002', 'K1', ?, 5, 10)", Today.AddMonths(1).ToString("yyyy-MM-dd"), Today.AddYears(1).ToString("yyyy-MM-dd"))
    End Sub

    <Fact>
    Public Sub ExpiryWarningListsWhatExpiresInTheDates()
        Dim frm = CType(Open("效期预警表ToolStripMenuItem"), FrmXQYJ)
        ' The default date range reaches B1's expiry but not K1's.
        Assert.Equal("B1", frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Single.Cells("PH").Value)
        frm.dtpEnd.Value = Today.AddYears(2)
        frm.chkLB.Checked = True
        frm.cboLB.SelectedItem = "中成药"
        ' Widening to two years and filtering on 中成药 leaves K1, worth 5×10 = 50 at cost.
        frm.tsbBegin.PerformClick()
        Assert.Equal("K1", frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Single.Cells("PH").Value)
        Assert.Equal("50.00", frm.tslJE.Text)
    End Sub

    <Fact>
    Public Sub DrugsToOrderAreThoseUnderTheirLowerLimit()
        Dim frm = CType(Open("待购药品查询ToolStripMenuItem"), FrmDGYP)
        Dim row As DataGridViewRow = frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Single
        Assert.Equal("001", row.Cells("ID").Value)
        ' DG is the shortfall, 20 − 10 = 10; 002 is above its limit and not listed.
        Assert.Equal(10.0, CDbl(row.Cells("DG").Value))
        Assert.Equal("1", frm.tslNum.Text)
    End Sub

    <Fact>
    Public Sub CareRunRecordsOneEntryPerListedBatch()
        Dim frm = CType(Open("MnuYH"), FrmYPYH)
        frm.tsbLB.SelectedItem = "西药"
        ' Only B1 is 西药, so the care run records one batch.
        frm.tsbBegin.PerformClick()
        Assert.Contains("1 条", Answer(Sub() frm.tsbYH.PerformClick()).Single)
        ' The care record copies the batch's drug, batch number and quantity.
        Assert.Equal("001,B1,10", String.Join(",", db.RunSelectSQL("SELECT YPID, PH, SL FROM CareInfo")(0).Row.ItemArray))
    End Sub

    <Fact>
    Public Sub StockReportClosesOnOpeningPlusReceivedLessReturnedAndSoldAndCarriesItForward()
        Dim d1 As String = Today.AddDays(-20).ToString("yyyy-MM-dd")
        ' R0 lies before the report range, while R1, T1 and S1 fall inside it.
        db.RunSQL("INSERT INTO InBill (DJH, RQ) VALUES ('R0', ?), ('R1', ?)", Today.AddDays(-40).ToString("yyyy-MM-dd"), d1)
        db.RunSQL("INSERT INTO InBillDetail (DJH, YPID, SL, JJ) VALUES ('R0', '001', 8, 6), ('R1', '001', 10, 6)")
        db.RunSQL("INSERT INTO BackBill (DJH, RQ) VALUES ('T1', ?)", d1)
        db.RunSQL("INSERT INTO BackBillDetail (DJH, YPID, SL, JJ) VALUES ('T1', '001', 2, 6)")
        db.RunSQL("INSERT INTO SaleBill (DJH, RQ) VALUES ('S1', ?)", d1)
        db.RunSQL("INSERT INTO SaleBillDetail (DJH, YPID, SL, SJ) VALUES ('S1', '001', 3, 12)")
        Dim frm = CType(Open("药品进销存报表ToolStripMenuItem"), FrmYPJXC)
        frm.dtpBegin.Value = Today.AddDays(-30)
        frm.dtpEnd.Value = Today.AddDays(-10)
        frm.btnFind.PerformClick()
        Dim r As DataGridViewRow = frm.dgvInfo.Rows(0)
        ' Opening 8 comes from R0; closing is 8 + 10 − 2 − 3 = 13, and the sales amount is 3 × 12
        ' = 36.
        Assert.Equal({8.0, 10.0, 2.0, 3.0, 36.0, 13.0}, {"QC", "RK", "TK", "XS", "XSJE", "QM"}.Select(Function(c) CDbl(r.Cells(c).Value)))
        ' btnJZ carries the closing figures forward as the next period's opening.
        Answer(Sub() frm.btnJZ.PerformClick())
        frm.dtpBegin.Value = Today.AddDays(-9)
        frm.dtpEnd.Value = Today
        ' With R0 gone, an opening worked out from the bills alone would be 10 − 2 − 3 = 5, so
        ' reading 13 shows the carried figure is used.
        db.RunSQL("DELETE FROM InBill WHERE DJH = 'R0'")
        frm.btnFind.PerformClick()
        Assert.Equal(13.0, CDbl(frm.dgvInfo.Rows(0).Cells("QC").Value))
    End Sub
End Class
