''' <summary>The drug catalogue FrmYDWH, opened from the settings menu.</summary>
Public Class DrugTests
    Private ReadOnly frm As FrmYDWH

    Public Sub New()
        NewDb()
        Dim db As New Database
        db.RunSQL("INSERT INTO DrugClass (ID, Name) VALUES ('1', '西药'), ('2', '中成药')")
        db.RunSQL("INSERT INTO DrugUnit (ID, Name) VALUES ('1', '盒')")
        ' xUnit makes a new instance for each test, so each test gets a freshly seeded database
        ' and its own form.
        frm = Open("药典管理ToolStripMenuItem")
    End Sub

    ''' <summary>
    ''' tsbNew clears the fields for a new drug; the unit is 盒, the only one seeded.
    ''' </summary>
    Private Sub Add(ByVal id As String, ByVal name As String, ByVal py As String, ByVal lb As String, ByVal lsj As String)
        frm.tsbNew.PerformClick()
        frm.txtID.Text = id
        frm.txtName.Text = name
        frm.txtPY.Text = py
        frm.cboLB.Text = lb
        frm.cboDW.Text = "盒"
        frm.txtLSJ.Text = lsj
        frm.btnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub CatalogueAddsFindsEditsAndDeletes()
        ' Units come from DrugUnit and classes from DrugClass, listed under the first root node in
        ' insert order.
        Assert.Equal({"盒"}, frm.cboDW.Items.Cast(Of String))
        Assert.Equal({"西药", "中成药"}, frm.trwFL.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Add("001", "阿莫西林胶囊", "AMXLJN", "西药", "12.5")
        Add("002", "布洛芬片", "BLFP", "西药", "8")
        Add("003", "板蓝根颗粒", "BLGKL", "中成药", "15")
        ' Selecting the 中成药 node filters the grid to that class, which holds only 003.
        frm.trwFL.SelectedNode = frm.trwFL.Nodes(0).Nodes(1)
        Assert.Equal(1, frm.dgvInfo.Rows.Count)

        ' The pinyin search ignores case: blf finds BLFP alone.
        frm.tsbPY.Text = "blf"
        frm.tsbCX.PerformClick()
        Assert.Equal(1, frm.dgvInfo.Rows.Count)
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
        frm.tsbEdit.PerformClick()
        Assert.Equal("布洛芬片", frm.txtName.Text)
        Assert.Equal("盒", frm.cboDW.Text)
        frm.txtLSJ.Text = "9.5"
        frm.btnSave.PerformClick()
        ' Edit loaded the row into the fields, so the save updates 002 in place.
        Assert.Equal(9.5, New Database().RunSelectSQL("SELECT LSJ FROM DrugInfo WHERE ID='002'")(0)(0))

        frm.tsbPY.Text = ""
        ' With the search box cleared, tsbBr lists all three again.
        frm.tsbBr.PerformClick()
        Assert.Equal(3, frm.dgvInfo.Rows.Count)
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
        Answer(Sub() frm.tsbDel.PerformClick(), DialogResult.Yes)
        ' Row 0 was 001, so 002 and 003 remain.
        Assert.Equal({"002", "003"}, New Database().RunSelectSQL("SELECT ID FROM DrugInfo ORDER BY ID").Table.Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Sub

    <Fact>
    Public Sub CatalogueRefusesAPriceThatIsNotANumberAndARepeatedCode()
        Add("001", "阿莫西林胶囊", "AMXLJN", "西药", "十二")
        ' A non-numeric price is refused through lblInfo and the error provider, not a message
        ' box, and no row is saved.
        Assert.Contains("数字", frm.lblInfo.Text)
        Assert.NotEqual("", frm.ErrorProvider1.GetError(frm.txtLSJ))
        Assert.Equal(0, frm.dgvInfo.Rows.Count)
        Add("001", "阿莫西林胶囊", "AMXLJN", "西药", "12")
        ' A second 001 is refused with a message, and the table keeps its one row.
        Assert.Contains("已存在", Answer(Sub() Add("001", "布洛芬片", "BLFP", "西药", "8")).Single)
        Assert.Equal(1, New Database().RunSelectSQL("SELECT ID FROM DrugInfo").Count)
    End Sub
End Class
