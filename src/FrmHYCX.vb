''' <summary>
''' Member lookups. A type-ahead picker fills txtHY from a popup grid. Four searches each run a
''' parameterized query through Database.RunSelectSQL, bind it with Database.FillGrid under Chinese
''' headers, and report counts in a label: one member's purchase lines, per-member totals, per-drug
''' totals for member sales, and a card-number member list. Database is created in Load, so every
''' handler needs Load to have run first. StrCodePYM keeps the picker from re-querying when a choice
''' is written back into the box, and one export handler serves all four tabs.
''' </summary>
Public Class FrmHYCX
    Dim Database As Database
    Dim ViewCG As DataView
    Dim dtCG As DataTable
    Dim dtCGK As DataTable
    Dim dtKH As DataTable
    Dim dtHY As DataTable

    ''' <summary>
    ''' StrMCPYM holds the LIKE pattern built from the typed text; StrCodePYM holds the last card
    ''' number chosen from the popup.
    ''' </summary>
    Dim StrMCPYM As String
    Dim StrCodePYM As String

    ''' <summary>
    ''' Shared constructor: runs once per application domain, before the first FrmHYCX is created or
    ''' any shared member is touched.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    ''' <summary>
    ''' Once focus moves off the name grid, it stays hidden until other code shows it again.
    ''' </summary>
    Private Sub dgvName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvName.Leave
        dgvName.Visible = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub

    Private Sub btnClose3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose3.Click
        Me.Close()
    End Sub

    Private Sub btnClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose1.Click
        Me.Close()
    End Sub

    Private Sub FrmHYCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Database = New Database
        For Each dtp As DateTimePicker In New DateTimePicker() {dtpBegin1, dtpBegin2, dtpBegin3}
            ' Each start picker defaults to day 1 of the current month; the end pickers keep
            ' whatever value they already have.
            dtp.Value = New Date(Today.Year, Today.Month, 1)
        Next
    End Sub

    ''' <summary>Pops up the members whose card number or pinyin code starts with the typed text.</summary>
    Private Sub txtHY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHY.TextChanged
        ' Writing txtHY.Text in the double-click handler raises TextChanged again, and this
        ' comparison stops the popup from reopening on the member just chosen; note it compares
        ' the untrimmed text.
        If txtHY.Text.Trim = "" OrElse txtHY.Text = StrCodePYM Then Exit Sub
        ' The trailing % makes a prefix match: typing "10" gives "10%", which matches cards 100
        ' and 1023 but not 210; the same pattern is bound to both placeholders.
        StrMCPYM = txtHY.Text.Trim & "%"
        dtHY = Database.FillGrid(dgvName, Database.RunSelectSQL("SELECT Kh, Name, PY, Tel FROM CustomerInfo WHERE Kh LIKE ? OR PY LIKE ? ORDER BY Kh", StrMCPYM, StrMCPYM), "会员卡号", "姓名", "拼音码", "电话")
        dgvName.Visible = dtHY.Rows.Count > 0
        dgvName.BringToFront()
    End Sub

    ''' <summary>Choosing a member puts its card number into the box.</summary>
    Private Sub dgvName_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvName.CellDoubleClick
        If dgvName.CurrentRow Is Nothing Then Exit Sub
        ' Cells are read by the names "Kh" and "Name", so FillGrid must keep the query's column
        ' names even though it replaces the header text.
        StrCodePYM = dgvName.CurrentRow.Cells("Kh").Value.ToString
        txtHY.Text = StrCodePYM
        lblZT.Text = "会员：" & dgvName.CurrentRow.Cells("Name").Value.ToString
        dgvName.Visible = False
    End Sub

    ''' <summary>The chosen member's purchases in the date range.</summary>
    Private Sub btnFind1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind1.Click
        ' The end date is moved one day later and compared with <, so the whole end day counts: an
        ' end of day N becomes "before day N+1". The card comes from the box text, so a typed card
        ' works without using the popup.
        ViewCG = Database.RunSelectSQL("SELECT b.DJH, b.RQ, y.Name, y.GG, y.DW, d.SL, d.SJ, d.SL * d.SJ AS JE FROM (SaleBill b INNER JOIN SaleBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE b.HYKH = ? AND b.RQ >= ? AND b.RQ < ? ORDER BY b.RQ", txtHY.Text.Trim, dtpBegin1.Value.ToString("yyyy-MM-dd"), dtpEnd1.Value.AddDays(1).ToString("yyyy-MM-dd"))
        dtCG = Database.FillGrid(dgvInfo1, ViewCG, "单号", "日期", "药品名称", "规格", "单位", "数量", "售价", "金额")
        ' The total is the sum of the JE column in the bound table, shown with two decimals.
        lblZT.Text = "共 " & ViewCG.Count & " 条，金额合计 " & Format(Database.Sum(dtCG, "JE"), "0.00")
    End Sub

    ''' <summary>Every member's purchase totals in the date range.</summary>
    Private Sub btnFind2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind2.Click
        ' Inner joins leave out members with no sales in the range, and COUNT(d.YPID) counts
        ' detail lines rather than bills.
        dtCGK = Database.FillGrid(dgvInfo2, Database.RunSelectSQL("SELECT c.Kh, c.Name, COUNT(d.YPID) AS NUM, SUM(d.SL * d.SJ) AS JE FROM (CustomerInfo c INNER JOIN SaleBill b ON b.HYKH = c.Kh) INNER JOIN SaleBillDetail d ON b.DJH = d.DJH WHERE b.RQ >= ? AND b.RQ < ? GROUP BY c.Kh, c.Name ORDER BY c.Kh", dtpBegin2.Value.ToString("yyyy-MM-dd"), dtpEnd2.Value.AddDays(1).ToString("yyyy-MM-dd")), "会员卡号", "姓名", "购药笔数", "消费金额")
        lblZT.Text = "共 " & dtCGK.Rows.Count & " 位会员"
    End Sub

    ''' <summary>The drugs that members bought in the date range.</summary>
    Private Sub btnFind3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind3.Click
        ' Joining CustomerInfo keeps only bills whose card matches a member. This overwrites dtCG,
        ' which btnFind1 also fills.
        dtCG = Database.FillGrid(dgvInfo3, Database.RunSelectSQL("SELECT y.ID, y.Name, y.GG, y.DW, SUM(d.SL) AS SL, SUM(d.SL * d.SJ) AS JE FROM ((SaleBill b INNER JOIN CustomerInfo c ON b.HYKH = c.Kh) INNER JOIN SaleBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE b.RQ >= ? AND b.RQ < ? GROUP BY y.ID, y.Name, y.GG, y.DW ORDER BY y.ID", dtpBegin3.Value.ToString("yyyy-MM-dd"), dtpEnd3.Value.AddDays(1).ToString("yyyy-MM-dd")), "编码", "药品名称", "规格", "单位", "数量", "金额")
        lblZT.Text = "共 " & dtCG.Rows.Count & " 种药品"
    End Sub

    ''' <summary>Members whose card number starts with the typed text.</summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        dtKH = Database.FillGrid(dgvInfo, Database.RunSelectSQL("SELECT Kh, Name, Sex, Age, Tel, DZ, JB, Jf FROM CustomerInfo WHERE Kh LIKE ? ORDER BY Kh", txtKH.Text.Trim & "%"), "会员卡号", "姓名", "性别", "年龄", "电话", "住址", "档案级别", "积分")
        lblNum.Text = "共 " & dtKH.Rows.Count & " 位会员"
    End Sub

    Private Sub btnExcel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel1.Click, btnExcel2.Click, btnExcel3.Click, btnExcel.Click
        ' The grid is found by going two parents up from the clicked button and taking the last
        ' DataGridView among that container's direct children, so each tab's layout must keep that
        ' nesting.
        Database.ExportGrid(CType(sender, Button).Parent.Parent.Controls.OfType(Of DataGridView).Last)
    End Sub
End Class
