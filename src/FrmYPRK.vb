Imports System.Data.OleDb

''' <summary>
''' Records an inbound stock bill. The user picks a supplier and drugs from one shared popup grid,
''' enters batch, expiry, quantity and prices, and each line goes into the in-memory table dt shown
''' in dgvInfo. Line entry, deletion, totals, saving and printing all work on dt. Saving turns the
''' header and every line into parameterised commands that run together. Stock gets a zero-quantity
''' row for any new drug and batch pair, and the quantity is then added to it. Form load must run
''' first because it creates db and dt, which every other handler uses.
''' </summary>
Public Class FrmYPRK
    '声明数据规则
    '生成一个空 DataTable。
    Dim dt As DataTable

    '声明功能类
    Dim db As Database
    '初始化dv
    Dim dv As DataView
#Region " 变量声明 "
    '定义数据库连接
    Private conn As OleDbConnection
    '定义一访问进货单据信息的DataView
    Dim dvJH As DataView

    '定义一访问付款方式的DataView
    Dim dvFKFS As DataView
    '定义一贮存单号的字符串
    Dim arrHH As String
    ''' <summary>
    ''' Tells what the popup grid dgvName is listing. The value 1 means suppliers and 0 means drugs,
    ''' so a double-click fills either the supplier box or the drug fields.
    ''' </summary>
    Private mIndex As Integer
    Private m_currentPageIndex As Integer
    Private m_streams As IList(Of System.IO.Stream)

#End Region

    ''' <summary>
    ''' Runs once, before the first FrmYPRK instance is created, so PriveRexSoft.Startup() always
    ''' precedes any instance code of this form.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmYPRK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        db.InitAcceptance(cboBZ, cboYSJL, cboWGZL, cboHGZ, cboCGY, cboYSR, cboCCTJ)
        ' These column names are the keys read by SaveBill and tsbPrint_Click. Rows.Add in
        ' txtNum_KeyDown fills columns by position, so its value order must match this list.
        dt = db.NewTable("YPID,Name,GG,DW,CD,PZWH,PH,YXQ,SL,JJ,JJJE,PFJ,PFJE,LSJ,LSJE,JXCJ,BZ,YSJL,WGZL,HGZ,CGY,YSR,CCTJ", "SL,JJ,JJJE,PFJ,PFJE,LSJ,LSJE,JXCJ")
        ' The header texts are given in the same order as the columns above.
        db.FillGrid(dgvInfo, dt.DefaultView, "编码", "名称", "规格", "单位", "产地", "批准文号", "批号", "有效期", "数量", "进价", "进价金额", "批发价", "批发金额", "零售价", "零售金额", "进销差价", "包装", "验收结论", "外观质量", "合格证", "采购员", "验收人", "储存条件")
        ' Load reuses the clear handler to get a bill number and an empty entry line.
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Starts a new bill: next number, today's date, no lines.</summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        dt.Rows.Clear()
        ' The number is taken when the bill starts, so it is shown before saving and then reused
        ' as DJH in every insert.
        tbID.Text = db.NextNo("RK", "InBill")
        dtpDate.Value = Today
        txtGY.Text = ""
        txtFP.Text = ""
        Call ClearLine()
    End Sub

    Private Sub ClearLine()
        For Each box As Control In New Control() {txtYP, txtName, txtGG, txtDW, txtCD, txtPZWH, txtPH, txtYXQ, txtNum, txtJJ, txtPFJ, txtPrice}
            box.Text = ""
        Next
        dgvName.Visible = False
        tslSum.Text = dt.Rows.Count
        db.ShowSums(dt, tslJJ, "JJJE", tslPF, "PFJE", tslLS, "LSJE", tslCE, "JXCJ")
        ' Unless kept for the next line, the acceptance fields go back to their first choice.
        If chkBJ.Checked Then Exit Sub
        For Each cbo As ComboBox In New ComboBox() {cboBZ, cboYSJL, cboWGZL, cboHGZ, cboCGY, cboYSR, cboCCTJ}
            cbo.SelectedIndex = 0
        Next
    End Sub

    Private Sub txtYP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYP.TextChanged
        ' Any typing switches the popup back to drugs. Blank text leaves the grid as it is.
        mIndex = 0
        If txtYP.Text.Trim <> "" Then db.FindDrugs(dgvName, txtYP.Text)
    End Sub

    Private Sub btnYP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYP.Click
        mIndex = 0
        db.FindDrugs(dgvName, "")
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        mIndex = 1
        db.FillGrid(dgvName, db.RunSelectSQL("SELECT Name, PY, Tel FROM SupplierInfo ORDER BY ID"), "供货单位", "拼音码", "电话")
        dgvName.Visible = True
        dgvName.BringToFront()
    End Sub

    ''' <summary>The chosen supplier or drug fills the bill.</summary>
    Private Sub dgvName_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvName.CellDoubleClick
        ' Focus moves to the batch box only for a drug pick, and only when EditItem returns True.
        If mIndex = 1 Then
            db.EditItem(dgvName, txtGY)
        ElseIf db.EditItem(dgvName, txtName, txtGG, txtDW, txtCD, txtPZWH, txtPFJ, txtPrice, txtYP) Then
            txtPH.Focus()
        End If
        dgvName.Visible = False
    End Sub

    Private Sub dgvName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvName.Leave
        dgvName.Visible = False
    End Sub

    ''' <summary>The amounts and the margin follow from the quantity and the prices.</summary>
    Private Sub txtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged, txtJJ.TextChanged, txtPFJ.TextChanged, txtPrice.TextChanged
        ' Val gives 0 for text that does not start with a number, so a half-typed value shows 0.00
        ' instead of failing. For example, quantity 10, cost 2.5 and retail 3.2 give 25.00, 32.00
        ' and a margin of 7.00.
        txtJJJE.Text = Format(Val(txtNum.Text) * Val(txtJJ.Text), "0.00")
        txtPFJE.Text = Format(Val(txtNum.Text) * Val(txtPFJ.Text), "0.00")
        txtLSJE.Text = Format(Val(txtNum.Text) * Val(txtPrice.Text), "0.00")
        ' The margin reads the two amount boxes set above, so those lines must run first.
        txtJXCJ.Text = Format(Val(txtLSJE.Text) - Val(txtJJJE.Text), "0.00")
    End Sub

    ''' <summary>Enter adds the line to the bill.</summary>
    Private Sub txtNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNum.KeyDown, txtJJ.KeyDown, txtPH.KeyDown, txtYXQ.KeyDown, txtPFJ.KeyDown, txtPrice.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Or evaluates all three tests. The expiry must be a parseable date.
        If txtName.Text = "" Or txtPH.Text.Trim = "" Or Not IsDate(txtYXQ.Text) Then
            MsgBox("请选择药品并输入批号和有效期！", MsgBoxStyle.Exclamation, "提示")
            Exit Sub
        End If
        ' IsNumeric rejects stray text, and Val <= 0 rejects zero and negatives. Focus goes to the
        ' first box that fails.
        For Each box As TextBox In New TextBox() {txtNum, txtJJ, txtPFJ, txtPrice}
            If Not IsNumeric(box.Text) OrElse Val(box.Text) <= 0 Then
                MsgBox("数量和价格必须是正数！", MsgBoxStyle.Exclamation, "提示")
                box.Focus()
                Exit Sub
            End If
        Next
        ' The expiry is stored as yyyy-MM-dd. The amounts are copied from the computed boxes, not
        ' recomputed here.
        dt.Rows.Add(txtYP.Text, txtName.Text, txtGG.Text, txtDW.Text, txtCD.Text, txtPZWH.Text, txtPH.Text.Trim, CDate(txtYXQ.Text).ToString("yyyy-MM-dd"), Val(txtNum.Text), Val(txtJJ.Text), Val(txtJJJE.Text), Val(txtPFJ.Text), Val(txtPFJE.Text), Val(txtPrice.Text), Val(txtLSJE.Text), Val(txtJXCJ.Text), cboBZ.Text, cboYSJL.Text, cboWGZL.Text, cboHGZ.Text, cboCGY.Text, cboYSR.Text, cboCCTJ.Text)
        Call ClearLine()
        txtYP.Focus()
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' DataBoundItem is a row view from dt.DefaultView, and its underlying Row is removed from
        ' dt.
        dt.Rows.Remove(dgvInfo.CurrentRow.DataBoundItem.Row)
        Call ClearLine()
    End Sub

    ''' <summary>Saves head and lines in one go and adds each line's quantity to the stock of its batch.</summary>
    Private Function SaveBill() As Boolean
        If txtGY.Text = "" Or dt.Rows.Count = 0 Then
            MsgBox("请选择供货单位并录入药品！", MsgBoxStyle.Exclamation, "提示")
            Return False
        End If
        Dim cmds As New List(Of Object())
        ' Each entry holds the SQL text followed by its values in placeholder order, because OleDb
        ' parameters are matched by position, not by name.
        cmds.Add({"INSERT INTO InBill (DJH, RQ, GY, FP, CZY) VALUES (?, ?, ?, ?, ?)", tbID.Text, dtpDate.Value.ToString("yyyy-MM-dd"), txtGY.Text, txtFP.Text, Database.StrUser})
        For Each r As DataRow In dt.Rows
            cmds.Add({"INSERT INTO InBillDetail (DJH, YPID, PH, YXQ, SL, JJ, PFJ, LSJ, PZWH, BZ, YSJL, WGZL, HGZ, CGY, YSR, CCTJ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", tbID.Text, r("YPID"), r("PH"), r("YXQ"), r("SL"), r("JJ"), r("PFJ"), r("LSJ"), r("PZWH"), r("BZ"), r("YSJL"), r("WGZL"), r("HGZ"), r("CGY"), r("YSR"), r("CCTJ")})
            ' The insert runs only when the drug and batch pair is not in Stock yet. A new batch
            ' starts at SL 0 with this cost and supplier. An existing batch keeps its cost and
            ' supplier, and only its quantity grows in the next update.
            cmds.Add({"INSERT INTO Stock (YPID, PH, YXQ, SL, JJ, GY) SELECT ?, ?, ?, 0, ?, ? WHERE NOT EXISTS (SELECT YPID FROM Stock WHERE YPID = ? AND PH = ?)", r("YPID"), r("PH"), r("YXQ"), r("JJ"), txtGY.Text, r("YPID"), r("PH")})
            cmds.Add({"UPDATE Stock SET SL = SL + ? WHERE YPID = ? AND PH = ?", r("SL"), r("YPID"), r("PH")})
        Next
        db.RunInOne(cmds)
        MsgBox("入库单 " & tbID.Text & " 保存成功！", MsgBoxStyle.Information, "提示")
        Return True
    End Function

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' The bill is cleared only after a successful save, so lines survive a validation message.
        If SaveBill() Then Call tsbClear_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbSaveP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveP.Click
        If Not SaveBill() Then Exit Sub
        ' Printing runs before clearing because it reads dt, tbID, txtGY and the date.
        Call tsbPrint_Click(Nothing, Nothing)
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Prints the bill through the typed table rkd.</summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Dim ds As New dsPrint
        For Each r As DataRow In dt.Rows
            ' rkd takes only a subset of the columns, in its own column order.
            ds.rkd.Rows.Add(r("YPID"), r("Name"), r("GG"), r("DW"), r("CD"), r("PH"), r("SL"), r("YXQ"), r("JJ"), r("LSJ"), r("JJJE"), r("LSJE"), r("JXCJ"))
        Next
        db.PrintTable("药品入库单  " & tbID.Text & "  " & txtGY.Text & "  " & dtpDate.Value.ToShortDateString, ds.rkd)
    End Sub
End Class
