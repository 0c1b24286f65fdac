''' <summary>The bills: receipts FrmYPRK, returns FrmYPTK, price changes FrmYPTJ.</summary>
Public Class BillTests
    ''' <summary>
    ''' Used only by the test to seed the supplier and drugs and to read the Stock and bill tables
    ''' back for the asserts.
    ''' </summary>
    Private ReadOnly db As New Database

    Public Sub New()
        NewDb()
        Database.StrUser = "系统管理员"
        ' There is one supplier, so the first row of the supplier pop-up is 华东医药; the drugs are
        ' 001 with trade price PFJ 9 and retail price LSJ 12, and 002 with 14 and 18.
        db.RunSQL("INSERT INTO SupplierInfo (ID, Name) VALUES ('1', '华东医药')")
        db.RunSQL("INSERT INTO DrugInfo (ID, Name, PY, GG, DW, PFJ, LSJ) VALUES ('001', '布洛芬片', 'BLFP', '0.1g*24', '盒', 9, 12), ('002', '板蓝根颗粒', 'BLGKL', '10g*20', '袋', 14, 18)")
    End Sub

    ''' <summary>
    ''' Flattens Stock to YPID,PH,SL per row, rows joined by semicolons and ordered by drug then
    ''' batch so the string is stable; an empty table gives an empty string.
    ''' </summary>
    Private Function Stock() As String
        Return String.Join(";", db.RunSelectSQL("SELECT YPID, PH, SL FROM Stock ORDER BY YPID, PH").Table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ''' <summary>Types a receipt line and presses Enter; returns the message boxes it raised.</summary>
    Private Shared Function AddLine(ByVal frm As FrmYPRK, ByVal code As String, ByVal ph As String, ByVal num As String, ByVal jj As String) As List(Of String)
        frm.txtYP.Text = code
        ' Typing the code fills dgvName with matching drugs; row 0 is the drug itself here, since
        ' neither seeded code contains the other.
        DoubleClick(frm.dgvName, 0)
        frm.txtPH.Text = ph
        frm.txtYXQ.Text = "2028-06-30"
        frm.txtNum.Text = num
        frm.txtJJ.Text = jj
        ' Enter in the quantity box is what adds the line, so any refusal shows up as a message
        ' here; an empty list means the line was taken.
        Return Answer(Sub() Press(frm.txtNum, Keys.Enter))
    End Function

    Private Function Receive() As FrmYPRK
        Dim frm = CType(Open("MnuRK"), FrmYPRK)
        ' btnOpen fills dgvName with suppliers and the double-click picks the only one; the same
        ' grid then serves as the drug pop-up in AddLine.
        frm.btnOpen.PerformClick()
        DoubleClick(frm.dgvName, 0)
        ' Purchase totals of the three lines are 10 × 6 = 60, 5 × 10 = 50 and 4 × 6.5 = 26, 136 in
        ' all, with drug 001 in two batches B1 and B2.
        AddLine(frm, "001", "B1", "10", "6")
        AddLine(frm, "002", "K1", "5", "10")
        AddLine(frm, "001", "B2", "4", "6.5")
        Return frm
    End Function

    <Fact>
    Public Sub ReceiptSavesHeadLinesAndRaisesTheStock()
        Dim frm = Receive()
        Assert.Equal("华东医药", frm.txtGY.Text)
        ' tslSum counts lines, not units: 3 lines holding 19 units.
        Assert.Equal("3", frm.tslSum.Text)
        Assert.Equal("136.00", frm.tslJJ.Text)
        Dim no As String = frm.tbID.Text
        Assert.Contains("保存成功", Answer(Sub() frm.tsbSave.PerformClick()).Single)
        Assert.Equal("001,B1,10;001,B2,4;002,K1,5", Stock())
        Assert.Equal(3, db.RunSelectSQL("SELECT YPID FROM InBillDetail WHERE DJH = ?", no).Count)
        ' Saving moves the form on to a new bill number, so the next receipt does not reuse this
        ' one.
        Assert.NotEqual(no, frm.tbID.Text)
        ' A second identical receipt adds to the existing batch rows rather than making new ones,
        ' doubling each quantity.
        frm = Receive()
        Answer(Sub() frm.tsbSave.PerformClick())
        Assert.Equal("001,B1,20;001,B2,8;002,K1,10", Stock())
    End Sub

    <Fact>
    Public Sub ReceiptLineRemovedBeforeSavingIsNotSaved()
        Dim frm = Receive()
        ' Row 1 is the 002 line worth 50, leaving 60 + 26 = 86.00.
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(1).Cells(0)
        frm.tsbDel.PerformClick()
        Assert.Equal("2", frm.tslSum.Text)
        Assert.Equal("86.00", frm.tslJJ.Text)
        Answer(Sub() frm.tsbSave.PerformClick())
        Assert.Equal("001,B1,10;001,B2,4", Stock())
        Assert.Equal(2, db.RunSelectSQL("SELECT YPID FROM InBillDetail").Count)
    End Sub

    <Fact>
    Public Sub FirstPopUpShowsItsHeaders()
        Dim frm = CType(Open("MnuRK"), FrmYPRK)
        frm.btnOpen.PerformClick()
        ' Lets queued window messages run, so the headers are read as they stand once the pop-up
        ' is shown.
        Application.DoEvents()
        Assert.Equal({"供货单位", "拼音码", "电话"}, frm.dgvName.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
    End Sub

    <Fact>
    Public Sub ReceiptRefusesABadLineAndABillWithoutSupplierOrLines()
        Dim frm = CType(Open("MnuRK"), FrmYPRK)
        ' With no lines the save is refused for that reason first; the missing supplier is
        ' reported only once a line exists.
        Assert.Contains("录入药品", Answer(Sub() frm.tsbSave.PerformClick()).Single)
        ' A negative quantity and a non-numeric price both get the same positive-number message.
        Assert.Contains("正数", AddLine(frm, "001", "B1", "-2", "6").Single)
        Assert.Contains("正数", AddLine(frm, "001", "B1", "2", "六").Single)
        Assert.Empty(AddLine(frm, "001", "B1", "2", "6"))
        Assert.Contains("供货单位", Answer(Sub() frm.tsbSave.PerformClick()).Single)
        ' Every save was refused, so the stock stays empty.
        Assert.Equal("", Stock())
    End Sub

    <Fact>
    Public Sub ReturnTakesPartOfABatchOffTheStockAndRefusesMoreThanIsHeld()
        Answer(Sub() Receive().tsbSave.PerformClick())
        Dim frm = CType(Open("MnuTK"), FrmYPTK)
        frm.btnOpen.PerformClick()
        ' The first double-click picks the supplier; typing 001 and the second one pick the drug,
        ' whose two batches then fill dgvYP.
        DoubleClick(frm.dgvName, 0)
        frm.txtYP.Text = "001"
        DoubleClick(frm.dgvName, 0)
        Assert.Equal(2, frm.dgvYP.Rows.Count)
        ' Row 0 of dgvYP is batch B1, holding 10.
        DoubleClick(frm.dgvYP, 0)
        Assert.Equal("B1", frm.txtPH.Text)
        frm.txtNum.Text = "11"
        ' 11 exceeds the 10 held and is refused; 3 is then accepted.
        Assert.Contains("超过", Answer(Sub() Press(frm.txtNum, Keys.Enter)).Single)
        frm.txtNum.Text = "3"
        Assert.Empty(Answer(Sub() Press(frm.txtNum, Keys.Enter)))
        frm.txtYP.Text = "001"
        DoubleClick(frm.dgvName, 0)
        DoubleClick(frm.dgvYP, 0)
        ' A second line on B1 counts against what is left after the first: 10 − 3 = 7, so 8 is
        ' refused.
        frm.txtNum.Text = "8"
        Assert.Contains("超过", Answer(Sub() Press(frm.txtNum, Keys.Enter)).Single)
        Answer(Sub() frm.tsbSave.PerformClick())
        ' Only the accepted 3 comes off: B1 goes from 10 to 7, and the other batches are
        ' untouched.
        Assert.Equal("001,B1,7;001,B2,4;002,K1,5", Stock())
        Assert.Equal(1, db.RunSelectSQL("SELECT DJH FROM BackBill").Count)
    End Sub

    <Fact>
    Public Sub PriceChangeSetsTheCatalogueAndRefusesAPriceThatIsNotANumber()
        Answer(Sub() Receive().tsbSave.PerformClick())
        Dim frm = CType(Open("MnuTJ"), FrmYPTJ)
        ' Lower-case pinyin finds BLFP, drug 001.
        frm.txtPY.Text = "blf"
        DoubleClick(frm.dgvYP, 0)
        ' txtNum shows the stock held of 001: 10 in B1 plus 4 in B2.
        Assert.Equal("14", frm.txtNum.Text)
        frm.txtXLSJ.Text = "十三"
        frm.txtXPFJ.Text = "10"
        Assert.Contains("数字", Answer(Sub() Press(frm.txtXLSJ, Keys.Enter)).Single)
        frm.txtXLSJ.Text = "13"
        Press(frm.txtXLSJ, Keys.Enter)
        ' Retail loss or gain is (new − old retail price) × stock: (13 − 12) × 14 = 14.00.
        Assert.Equal("零售损溢合计：14.00", frm.lblDBJE.Text)
        Answer(Sub() frm.tsbSave.PerformClick())
        ' The new retail price goes into DrugInfo, and the bill line records the new trade price
        ' XPFJ 10.
        Assert.Equal(13.0, db.RunSelectSQL("SELECT LSJ FROM DrugInfo WHERE ID = '001'")(0)(0))
        Assert.Equal(1, db.RunSelectSQL("SELECT DJH FROM PriceBillDetail WHERE XPFJ = 10").Count)
    End Sub
End Class
