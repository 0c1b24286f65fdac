''' <summary>The GSP records: FrmGSPGJ, FrmGSPYS, FrmGSPQX, FrmGSPJKYP, FrmGSPZY.</summary>
Public Class GspTests
    Public Sub New()
        NewDb()
        Dim db As New Database
        db.RunSQL("INSERT INTO DrugClass (ID, Name) VALUES ('1', '西药'), ('2', '医疗器械'), ('3', '进口药品'), ('4', '中药饮片')")
        db.RunSQL("INSERT INTO DrugInfo (ID, Name, LB) VALUES ('001', '布洛芬片', '西药'), ('002', '体温计', '医疗器械'), ('003', '进口阿司匹林', '进口药品'), ('004', '当归', '中药饮片')")
        ' R1 is dated today and R0 a year back, so a range around today sees only R1; the two
        ' dates bind to the ? marks by position.
        db.RunSQL("INSERT INTO InBill (DJH, RQ, GY) VALUES ('R1', ?, '华东医药'), ('R0', ?, '华东医药')", Today.ToString("yyyy-MM-dd"), Today.AddYears(-1).ToString("yyyy-MM-dd"))
        ' R1 has one line for each class, and R0 one old 中药饮片 line: 5 lines in all, 4 of them
        ' today.
        db.RunSQL("INSERT INTO InBillDetail (DJH, YPID, PH, SL, JJ, CGY, YSJL, YSR) VALUES ('R1', '001', 'B1', 10, 6, '张采购', '合格', '李验收'), ('R1', '002', 'Q1', 2, 20, '张采购', '合格', '李验收'), ('R1', '003', 'J1', 3, 30, '张采购', '不合格', '李验收'), ('R1', '004', 'Z1', 5, 40, '张采购', '合格', '王验收'), ('R0', '004', 'Z0', 1, 40, '张采购', '合格', '王验收')")
    End Sub

    <Theory>
    <InlineData("药品购进记录ToolStripMenuItem", "全部", 4)>
    <InlineData("药品验收记录ToolStripMenuItem", "全部", 4)>
    <InlineData("医疗器械验收台帐ToolStripMenuItem", "医疗器械", 1)>
    <InlineData("进口药品质量验收台帐ToolStripMenuItem", "进口药品", 1)>
    <InlineData("中药饮片中ToolStripMenuItem", "中药饮片", 1)>
    Public Sub EachRecordListsTheReceiptLinesOfItsDatesAndKind(ByVal menuItem As String, ByVal kind As String, ByVal rows As Integer)
        ' All five forms use the same control names, so one test body drives each of them through
        ' Ctl by name.
        Dim frm As Form = Open(menuItem)
        Assert.Equal(kind, Ctl(frm, "tsbLB").Text)
        ' Each form opens on today's lines of its kind: all 4 under 全部, otherwise the single line
        ' of its class; tslNum repeats the count.
        Assert.Equal(rows, Ctl(frm, "dgvInfo").Rows.Count)
        Assert.Equal(rows.ToString, Ctl(frm, "tslNum").Text)
        ' tsbAll lifts both the date and the kind filters: every form then shows all 5 lines, R0
        ' included.
        Ctl(frm, "tsbAll").PerformClick()
        Assert.Equal(5, Ctl(frm, "dgvInfo").Rows.Count)
        Ctl(frm, "dtpBegin").Value = Today.AddYears(1)
        Ctl(frm, "dtpEnd").Value = Today.AddYears(1)
        ' A range a year ahead holds no bill, so the grid empties.
        Ctl(frm, "tsbBegin").PerformClick()
        Assert.Equal(0, Ctl(frm, "dgvInfo").Rows.Count)
    End Sub

    <Fact>
    Public Sub PurchaseAndAcceptanceRecordsShowTheirOwnFields()
        Dim gj = CType(Open("药品购进记录ToolStripMenuItem"), FrmGSPGJ)
        Assert.Equal("采购员", gj.dgvInfo.Columns("CGY").HeaderText)
        ' TextBox1 holds five lines, the second of them naming the buyer.
        Assert.Equal(5, gj.TextBox1.Lines.Length)
        Assert.Contains("张采购", gj.TextBox1.Lines(1))
        Dim ys = CType(Open("药品验收记录ToolStripMenuItem"), FrmGSPYS)
        Assert.Equal("验收结论", ys.dgvInfo.Columns("YSJL").HeaderText)
        ys.TabControl1.SelectedIndex = 1
        ys.tsbBegin.PerformClick()
        Assert.Equal(3, ys.dgvYS.Rows.Count)
        Assert.Equal(2.0, CDbl(ys.dgvYS.Rows(0).Cells("NUM").Value))
    End Sub

    <Fact>
    Public Sub PrintedAndExportedDatesAreAsTheGridShowsThem()
        Dim ys = CType(Open("药品验收记录ToolStripMenuItem"), FrmGSPYS)
        ' The grid cell and GridTable's 验收日期 column both give the date as yyyy-MM-dd with no time
        ' part, so exports match the screen.
        Assert.Equal(Today.ToString("yyyy-MM-dd"), ys.dgvInfo.Rows(0).Cells(0).FormattedValue)
        Assert.Equal(Today.ToString("yyyy-MM-dd"), New Database().GridTable(ys.dgvInfo).Rows(0)("验收日期"))
    End Sub
End Class
