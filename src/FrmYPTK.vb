Imports System.IO
Imports System.Data.OleDb

Partial Class FrmYPTK

    ''' <summary>
    ''' The bill's lines, one row per drug batch. The grid shows its default view, and the stock
    ''' check, the save and the print all read from it.
    ''' </summary>
    Dim dtInfo As System.Data.DataTable
    Dim db As Database
    Dim dvInfo As System.Data.DataView
    Dim conn As OleDb.OleDbConnection
    ''' <summary>
    ''' The in-stock batches of the drug last picked from the name list. The Enter handler sums
    ''' their SL by batch number to cap the quantity returned.
    ''' </summary>
    Dim dvYP As System.Data.DataView
    Dim strSql As [String]
    Dim strKey As [String]
    Dim m_currentPageIndex As Int32
    Dim m_streams As IList(Of System.IO.Stream)

    ''' <summary>
    ''' Runs once per application, before the first FrmYPTK is created or any shared member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click

        Me.Close()
    End Sub

    Private Sub FrmYPTK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Creating db has to come first, because every later call in this handler and in
        ' tsbClear_Click goes through it.
        db = New Database
        db.InitAcceptance(cboBZ, cboYSJL, cboWGZL, cboHGZ, cboCGY, cboYSR, cboCCTJ)
        ' The first list gives the line columns in the order that txtNum_KeyDown adds its values.
        ' The second list names eight of them, SL through JXCJ.
        dtInfo = db.NewTable("YPID,Name,GG,DW,CD,PZWH,PH,YXQ,SL,JJ,JJJE,PFJ,PFJE,LSJ,LSJE,JXCJ,BZ,YSJL,WGZL,HGZ,CGY,YSR,CCTJ", "SL,JJ,JJJE,PFJ,PFJE,LSJ,LSJE,JXCJ")
        db.FillGrid(dgvInfo, dtInfo.DefaultView, "编码", "名称", "规格", "单位", "产地", "批准文号", "批号", "有效期", "数量", "进价", "进价金额", "批发价", "批发金额", "零售价", "零售金额", "进销差价", "包装", "验收结论", "外观质量", "合格证", "采购员", "验收人", "储存条件")
        ' Clearing last gives the form its first bill number and date.
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Starts a new bill: next number, today's date, no lines.</summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        ' The rows are emptied before ClearLine so that the count and the sums it shows fall to
        ' zero.
        dtInfo.Rows.Clear()
        tbID.Text = db.NextNo("TK", "BackBill")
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
        dgvYP.Visible = False
        ' The count and the sums are recomputed after every add, delete and clear, so the status
        ' strip follows dtInfo.
        tslSum.Text = dtInfo.Rows.Count
        db.ShowSums(dtInfo, tslJJ, "JJJE", tslPF, "PFJE", tslLS, "LSJE", tslCE, "JXCJ")
    End Sub

    Private Sub txtYP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtYP.TextChanged
        ' A Nothing tag marks the list as a drug search, so a double-click fills the drug fields
        ' rather than the supplier box.
        dgvName.Tag = Nothing
        ' Blank or space-only text starts no search.
        If txtYP.Text.Trim <> "" Then db.FindDrugs(dgvName, txtYP.Text)
    End Sub

    Private Sub btnYP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYP.Click
        dgvName.Tag = Nothing
        db.FindDrugs(dgvName, "")
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' Any non-Nothing tag sends the next double-click to the supplier branch. "GY" is the
        ' value used.
        dgvName.Tag = "GY"
        db.FillGrid(dgvName, db.RunSelectSQL("SELECT Name, PY, Tel FROM SupplierInfo ORDER BY ID"), "供货单位", "拼音码", "电话")
        dgvName.Visible = True
        dgvName.BringToFront()
    End Sub

    ''' <summary>The chosen supplier or drug fills the bill; a drug's batches in stock pop up.</summary>
    Private Sub dgvName_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvName.CellDoubleClick
        ' In the drug branch, the batch list opens only when EditItem returns True. The name list
        ' hides in both branches.
        If dgvName.Tag IsNot Nothing Then
            db.EditItem(dgvName, txtGY)
        ElseIf db.EditItem(dgvName, txtName, txtGG, txtDW, txtCD, txtPZWH, txtPFJ, txtPrice, txtYP) Then
            ' Only batches with stock above zero are listed, earliest expiry first. The result
            ' stays in dvYP for the quantity check at Enter.
            dvYP = db.RunSelectSQL("SELECT PH, YXQ, JJ, SL, GY FROM Stock WHERE YPID = ? AND SL > 0 ORDER BY YXQ", txtYP.Text)
            db.FillGrid(dgvYP, dvYP, "批号", "有效期", "进价", "库存", "供货单位")
            dgvYP.Visible = True
            dgvYP.BringToFront()
        End If
        dgvName.Visible = False
    End Sub

    ''' <summary>The line's batch comes from the stock held.</summary>
    Private Sub dgvYP_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvYP.CellDoubleClick
        ' Focus moves to the quantity only when the batch fields were filled, ready for Enter.
        If db.EditItem(dgvYP, txtPH, txtYXQ, txtJJ) Then txtNum.Focus()
        dgvYP.Visible = False
    End Sub

    Private Sub dgvName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvName.Leave
        dgvName.Visible = False
    End Sub

    ''' <summary>The amounts and the margin follow from the quantity and the prices.</summary>
    Private Sub txtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum.TextChanged, txtJJ.TextChanged, txtPFJ.TextChanged, txtPrice.TextChanged
        ' Val reads a leading number and gives 0 otherwise, so empty fields show 0.00. For
        ' example, quantity 3 at purchase 2.5 and retail 4 gives 7.50 and 12.00.
        txtJJJE.Text = Format(Val(txtNum.Text) * Val(txtJJ.Text), "0.00")
        txtPFJE.Text = Format(Val(txtNum.Text) * Val(txtPFJ.Text), "0.00")
        txtLSJE.Text = Format(Val(txtNum.Text) * Val(txtPrice.Text), "0.00")
        ' The margin is read back from the formatted boxes, so it uses the rounded amounts: 12.00
        ' - 7.50 = 4.50.
        txtJXCJ.Text = Format(Val(txtLSJE.Text) - Val(txtJJJE.Text), "0.00")
    End Sub

    ''' <summary>Enter adds the line to the bill.</summary>
    Private Sub txtNum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNum.KeyDown, txtJJ.KeyDown, txtPH.KeyDown, txtYXQ.KeyDown, txtPFJ.KeyDown, txtPrice.KeyDown
        ' Other keys pass through untouched.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ' Or evaluates every part. A name, a non-blank batch and an expiry that parses as a date
        ' are all required.
        If txtName.Text = "" Or txtPH.Text.Trim = "" Or Not IsDate(txtYXQ.Text) Then
            MsgBox("请选择药品和库存批号！", MsgBoxStyle.Exclamation, "提示")
            Exit Sub
        End If
        For Each box As TextBox In New TextBox() {txtNum, txtJJ, txtPFJ, txtPrice}
            ' OrElse stops Val from running on non-numeric text. Zero and negative values are
            ' refused too, and the first failing box gets focus.
            If Not IsNumeric(box.Text) OrElse Val(box.Text) <= 0 Then
                MsgBox("数量和价格必须是正数！", MsgBoxStyle.Exclamation, "提示")
                box.Focus()
                Exit Sub
            End If
        Next
        Dim held As Double = dvYP.Table.Rows.Cast(Of DataRow).Where(Function(r) r("PH").ToString = txtPH.Text).Sum(Function(r) CDbl(r("SL")))
        ' Quantities already on this bill for the same drug and batch are taken off, so several
        ' lines together cannot pass the stock. For example, with 10 held and a line of 6 already
        ' entered, 4 remain and an entry of 5 is refused.
        held -= dtInfo.Rows.Cast(Of DataRow).Where(Function(r) r("YPID") = txtYP.Text AndAlso r("PH") = txtPH.Text.Trim).Sum(Function(r) CDbl(r("SL")))
        If Val(txtNum.Text) > held Then
            MsgBox("退货数量超过该批号的库存 " & held & "！", MsgBoxStyle.Exclamation, "提示")
            txtNum.Focus()
            Exit Sub
        End If
        ' The batch is trimmed so it matches the comparison above. The expiry is stored as
        ' yyyy-MM-dd text. The acceptance fields come from the combo boxes as they stand at that
        ' moment.
        dtInfo.Rows.Add(txtYP.Text, txtName.Text, txtGG.Text, txtDW.Text, txtCD.Text, txtPZWH.Text, txtPH.Text.Trim, CDate(txtYXQ.Text).ToString("yyyy-MM-dd"), Val(txtNum.Text), Val(txtJJ.Text), Val(txtJJJE.Text), Val(txtPFJ.Text), Val(txtPFJE.Text), Val(txtPrice.Text), Val(txtLSJE.Text), Val(txtJXCJ.Text), cboBZ.Text, cboYSJL.Text, cboWGZL.Text, cboHGZ.Text, cboCGY.Text, cboYSR.Text, cboCCTJ.Text)
        Call ClearLine()
        txtYP.Focus()
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' DataBoundItem is a row view of dtInfo's default view, and its Row is the table row
        ' removed here.
        dtInfo.Rows.Remove(dgvInfo.CurrentRow.DataBoundItem.Row)
        Call ClearLine()
    End Sub

    ''' <summary>Saves head and lines in one go and takes each line's quantity off the stock of its batch.</summary>
    Private Function SaveBill() As Boolean
        ' A supplier and at least one line are required before anything is written.
        If txtGY.Text = "" Or dtInfo.Rows.Count = 0 Then
            MsgBox("请选择供货单位并录入药品！", MsgBoxStyle.Exclamation, "提示")
            Return False
        End If
        ' Each entry is the SQL followed by its values in ? order. The head comes first, then for
        ' each line a detail insert and a stock decrement matched on drug and batch.
        Dim cmds As New List(Of Object())
        cmds.Add({"INSERT INTO BackBill (DJH, RQ, GY, FP, CZY) VALUES (?, ?, ?, ?, ?)", tbID.Text, dtpDate.Value.ToString("yyyy-MM-dd"), txtGY.Text, txtFP.Text, Database.StrUser})
        For Each r As DataRow In dtInfo.Rows
            cmds.Add({"INSERT INTO BackBillDetail (DJH, YPID, PH, YXQ, SL, JJ, PFJ, LSJ, PZWH, BZ, YSJL, WGZL, HGZ, CGY, YSR, CCTJ) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", tbID.Text, r("YPID"), r("PH"), r("YXQ"), r("SL"), r("JJ"), r("PFJ"), r("LSJ"), r("PZWH"), r("BZ"), r("YSJL"), r("WGZL"), r("HGZ"), r("CGY"), r("YSR"), r("CCTJ")})
            cmds.Add({"UPDATE Stock SET SL = SL - ? WHERE YPID = ? AND PH = ?", r("SL"), r("YPID"), r("PH")})
        Next
        db.RunInOne(cmds)
        ' The message and True are reached only if RunInOne returns rather than throws.
        MsgBox("退货单 " & tbID.Text & " 保存成功！", MsgBoxStyle.Information, "提示")
        Return True
    End Function

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' Clearing only after a successful save keeps the entries when a check fails.
        If SaveBill() Then Call tsbClear_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbSaveP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveP.Click
        If Not SaveBill() Then Exit Sub
        ' Printing comes before clearing because it reads dtInfo and the header controls that the
        ' clear resets.
        Call tsbPrint_Click(Nothing, Nothing)
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Prints the bill through the typed table ckd.</summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Dim ds As New dsPrint
        For Each r As DataRow In dtInfo.Rows
            ' Ten of the line's columns go to the print table, in its column order.
            ds.ckd.Rows.Add(r("Name"), r("GG"), r("DW"), r("CD"), r("PH"), r("YXQ"), r("SL"), r("JJ"), r("JJJE"), r("YSJL"))
        Next
        ' The title joins the bill number, the supplier and the date in short date format.
        db.PrintTable("药品退货单  " & tbID.Text & "  " & txtGY.Text & "  " & dtpDate.Value.ToShortDateString, ds.ckd)
    End Sub
End Class
