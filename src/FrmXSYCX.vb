''' <summary>
''' Queries sales three ways, each on its own grid with its own begin and end pickers: one
''' salesman's bill lines, totals per salesman, and totals per drug. Typing in the salesman box
''' fills a popup grid of codes whose code or pinyin code starts with the text, and double-clicking
''' a row puts that code in the box for the first query. Every query treats the end date as
''' inclusive by passing the next day as an exclusive bound. Each query writes its row count and the
''' sum of its JE column to the shared status label.
''' </summary>
Public Class FrmXSYCX
    ''' <summary>
    ''' One Database instance is used by every handler to run queries, fill grids, sum columns and
    ''' export.
    ''' </summary>
    Dim DB As New Database
    Dim DV As DataView
    Dim DT As DataTable
    Dim DT1 As DataTable
    Dim DT2 As DataTable
    Dim DT3 As DataTable
    ''' <summary>
    ''' Only btnFind1_Click sets and reads these two strings.
    ''' </summary>
    Dim strBegin As String
    Dim strEnd As String

    ''' <summary>
    ''' Runs once, before the first instance of this form is created or any shared member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    ''' <summary>
    ''' Hides the popup list as soon as the mouse leaves it, so it never stays open over the grid.
    ''' </summary>
    Private Sub dgvName_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvName.MouseLeave
        dgvName.Visible = False
    End Sub

    Private Sub btnClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose1.Click
        Me.Close()
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub

    Private Sub btnClose3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose3.Click
        Me.Close()
    End Sub

    Private Sub txtXS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtXS.GotFocus
        txtXS.Focus()

    End Sub

    Private Sub FrmXSYCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each dtp As DateTimePicker In New DateTimePicker() {dtpBegin1, dtpBegin2, dtpBegin3}
            ' Only the start pickers change, each to the first day of the current month, so on the
            ' 17th they show the 1st; end pickers keep their default.
            dtp.Value = New Date(Today.Year, Today.Month, 1)
        Next
    End Sub

    ''' <summary>Pops up the salesmen whose code or pinyin code starts with the typed text.</summary>
    Private Sub txtXS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtXS.TextChanged
        ' Blank text runs no query and leaves the popup as it was.
        If txtXS.Text.Trim = "" Then Exit Sub
        ' The trimmed text gets a trailing % so both columns match as prefixes; "zh" matches a
        ' pinyin code starting with "zh". The text is passed as a parameter, not joined into the
        ' SQL.
        DT = DB.FillGrid(dgvName, DB.RunSelectSQL("SELECT ID, Name, PY FROM SalesmanInfo WHERE ID LIKE ? OR PY LIKE ? ORDER BY ID", txtXS.Text.Trim & "%", txtXS.Text.Trim & "%"), "编码", "姓名", "拼音码")
        dgvName.Visible = DT.Rows.Count > 0
        dgvName.BringToFront()
    End Sub

    ''' <summary>Choosing a salesman puts his code into the box.</summary>
    Private Sub dgvName_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvName.CellDoubleClick
        ' The label changes only when EditItem returns True; the popup is hidden either way.
        If DB.EditItem(dgvName, txtXS) Then lblZT.Text = "销售员：" & dgvName.CurrentRow.Cells("Name").Value.ToString
        dgvName.Visible = False
    End Sub

    ''' <summary>The chosen salesman's sales in the date range.</summary>
    Private Sub btnFind1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind1.Click
        strBegin = dtpBegin1.Value.ToString("yyyy-MM-dd")
        ' Adding a day and comparing with < makes the range inclusive: picking the 1st to the 10th
        ' queries RQ >= the 1st and < the 11th, so the 10th counts whatever its time.
        strEnd = dtpEnd1.Value.AddDays(1).ToString("yyyy-MM-dd")
        ' JE is worked out per line as quantity times price, so 3 at 12.50 gives 37.50.
        DV = DB.RunSelectSQL("SELECT b.DJH, b.RQ, y.Name, y.GG, y.DW, d.SL, d.SJ, d.SL * d.SJ AS JE FROM (SaleBill b INNER JOIN SaleBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE b.XSY = ? AND b.RQ >= ? AND b.RQ < ? ORDER BY b.RQ", txtXS.Text.Trim, strBegin, strEnd)
        DT1 = DB.FillGrid(dgvInfo1, DV, "单号", "日期", "药品名称", "规格", "单位", "数量", "售价", "金额")
        lblZT.Text = "共 " & DT1.Rows.Count & " 条，金额合计 " & Format(DB.Sum(DT1, "JE"), "0.00")
    End Sub

    ''' <summary>Each salesman's sales totals in the date range.</summary>
    Private Sub btnFind2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind2.Click
        ' COUNT(d.YPID) counts detail lines, not bills, and the inner joins leave out salesmen
        ' with no sales in the range.
        DT2 = DB.FillGrid(dgvInfo2, DB.RunSelectSQL("SELECT s.ID, s.Name, COUNT(d.YPID) AS NUM, SUM(d.SL * d.SJ) AS JE FROM (SalesmanInfo s INNER JOIN SaleBill b ON b.XSY = s.ID) INNER JOIN SaleBillDetail d ON b.DJH = d.DJH WHERE b.RQ >= ? AND b.RQ < ? GROUP BY s.ID, s.Name ORDER BY s.ID", dtpBegin2.Value.ToString("yyyy-MM-dd"), dtpEnd2.Value.AddDays(1).ToString("yyyy-MM-dd")), "编码", "姓名", "销售笔数", "销售金额")
        lblZT.Text = "共 " & DT2.Rows.Count & " 位销售员，金额合计 " & Format(DB.Sum(DT2, "JE"), "0.00")
    End Sub

    ''' <summary>The drugs sold in the date range.</summary>
    Private Sub btnFind3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind3.Click
        ' Quantities and amounts are summed per drug across all bills in the range.
        DT3 = DB.FillGrid(dgvInfo3, DB.RunSelectSQL("SELECT y.ID, y.Name, y.GG, y.DW, SUM(d.SL) AS SL, SUM(d.SL * d.SJ) AS JE FROM (SaleBill b INNER JOIN SaleBillDetail d ON b.DJH = d.DJH) INNER JOIN DrugInfo y ON d.YPID = y.ID WHERE b.RQ >= ? AND b.RQ < ? GROUP BY y.ID, y.Name, y.GG, y.DW ORDER BY y.ID", dtpBegin3.Value.ToString("yyyy-MM-dd"), dtpEnd3.Value.AddDays(1).ToString("yyyy-MM-dd")), "编码", "药品名称", "规格", "单位", "数量", "金额")
        lblZT.Text = "共 " & DT3.Rows.Count & " 种药品，金额合计 " & Format(DB.Sum(DT3, "JE"), "0.00")
    End Sub

    Private Sub btnExcel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel1.Click, btnExcel2.Click, btnExcel3.Click
        ' One handler serves all three buttons: it goes up two parents from the clicked button and
        ' exports the last DataGridView in that container.
        DB.ExportGrid(CType(sender, Button).Parent.Parent.Controls.OfType(Of DataGridView).Last)
    End Sub
End Class
