Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmYPTJ
    Dim db As Database
    Dim Cn As OleDbConnection
    ''' <summary>
    ''' Holds the bill lines. Its column order, set at load, must match the positional Rows.Add when
    ''' a line is added and the ItemArray.Skip(1) copy when printing.
    ''' </summary>
    Dim dt As DataTable
    Dim Selected As String
    Dim OrderBy As String
    Dim dv As DataView
    Dim sdv As DataView
    Dim dvA As DataView
    Dim FindRowNum As Integer = 0
    Dim PageLists As IList(Of IO.Stream)   '定义流列表

    ''' <summary>
    ''' Runs once for the whole class, before the first FrmYPTJ instance is created or any shared
    ''' member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub FrmYPTJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' The order of the first column list fixes the value positions used later when rows are
        ' added and copied for printing.
        dt = db.NewTable("YPID,Name,GG,DW,CS,SL,YPFJ,YLSJ,XPFJ,XLSJ,PFSY,LSSY", "SL,YPFJ,YLSJ,XPFJ,XLSJ,PFSY,LSSY")
        ' Captions are given in the same order as the columns above, one per column.
        db.FillGrid(dgvInfo, dt.DefaultView, "编码", "名称", "规格", "单位", "厂商", "库存", "原批发价", "原零售价", "现批发价", "现零售价", "批发损溢", "零售损溢")
        ' The form opens already cleared, so a bill number, today's date and zero totals exist
        ' before any entry.
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Starts a new bill: next number, today's date, no lines.</summary>
    Private Sub tsbClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClear.Click
        dt.Rows.Clear()
        ' A fresh number is drawn on every clear, so a saved bill is followed by a new number.
        tbID.Text = db.NextNo("TJ", "PriceBill")
        dtpDate.Value = Today
        Call ClearLine()
    End Sub

    Private Sub ClearLine()
        For Each box As TextBox In New TextBox() {txtPY, txtName, txtGG, txtDw, txtCS, txtNum, txtPrice, txtPFJ, txtXLSJ, txtXPFJ}
            box.Text = ""
        Next
        dgvYP.Visible = False
        ' Totals are recomputed from dt on every clear, and both adding and deleting a line end
        ' here, so they stay current.
        lblDBJE.Text = "零售损溢合计：" & Format(db.Sum(dt, "LSSY"), "0.00")
        lblJJJE.Text = "批发损溢合计：" & Format(db.Sum(dt, "PFSY"), "0.00")
        tsljd.Text = "共 " & dt.Rows.Count & " 种药品"
    End Sub

    Private Sub txtPY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPY.TextChanged
        ' Blank input runs no search; the list is hidden again by ClearLine.
        If txtPY.Text.Trim <> "" Then db.FindDrugs(dgvYP, txtPY.Text)
    End Sub

    ''' <summary>The chosen drug shows its present prices and the stock held.</summary>
    Private Sub dgvYP_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvYP.CellDoubleClick
        ' A new TextBox that is not on the form takes one value, which this form then discards.
        If db.EditItem(dgvYP, txtName, txtGG, txtDw, txtCS, New TextBox, txtPFJ, txtPrice, txtPY) Then
            ' txtPY now holds the drug code, which is stored later as YPID. If the drug has no
            ' stock rows, SUM gives DBNull and ToString gives an empty string, so the stock counts
            ' as 0.
            txtNum.Text = db.RunSelectSQL("SELECT SUM(SL) FROM Stock WHERE YPID = ?", txtPY.Text)(0)(0).ToString
            txtXLSJ.Focus()
        End If
        dgvYP.Visible = False
    End Sub

    ''' <summary>Enter adds the line, with the gain or loss on the stock held.</summary>
    Private Sub txtXLSJ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtXLSJ.KeyDown, txtXPFJ.KeyDown
        ' Enter in either new-price box adds the line, but only after a drug has been picked.
        If e.KeyCode <> Keys.Enter Or txtName.Text = "" Then Exit Sub
        If Not IsNumeric(txtXLSJ.Text) Or Not IsNumeric(txtXPFJ.Text) Then
            MsgBox("新价格必须是数字！", MsgBoxStyle.Exclamation, "提示")
            Exit Sub
        End If
        ' Gain or loss is stock × (new − old). For example, 10 units with wholesale 2.00→2.50
        ' gives 5.00, and retail 3.00→2.80 gives -2.00.
        Dim sl As Double = Val(txtNum.Text)
        dt.Rows.Add(txtPY.Text, txtName.Text, txtGG.Text, txtDw.Text, txtCS.Text, sl, Val(txtPFJ.Text), Val(txtPrice.Text), Val(txtXPFJ.Text), Val(txtXLSJ.Text), sl * (Val(txtXPFJ.Text) - Val(txtPFJ.Text)), sl * (Val(txtXLSJ.Text) - Val(txtPrice.Text)))
        Call ClearLine()
        txtPY.Focus()
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ' The grid is bound to dt's DefaultView, so the current row's bound item leads back to the
        ' DataRow to remove.
        dt.Rows.Remove(dgvInfo.CurrentRow.DataBoundItem.Row)
        Call ClearLine()
    End Sub

    ''' <summary>Saves the bill and sets the new prices in the catalogue, in one go.</summary>
    Private Function SaveBill() As Boolean
        If dt.Rows.Count = 0 Then
            MsgBox("请录入要调价的药品！", MsgBoxStyle.Exclamation, "提示")
            Return False
        End If
        Dim cmds As New List(Of Object())
        ' The header row comes first, with the date stored as a yyyy-MM-dd string and the current
        ' user as operator.
        cmds.Add({"INSERT INTO PriceBill (DJH, RQ, CZY) VALUES (?, ?, ?)", tbID.Text, dtpDate.Value.ToString("yyyy-MM-dd"), Database.StrUser})
        For Each r As DataRow In dt.Rows
            ' Each array holds the SQL first, then its values in the order of the ? placeholders.
            cmds.Add({"INSERT INTO PriceBillDetail (DJH, YPID, SL, YPFJ, YLSJ, XPFJ, XLSJ) VALUES (?, ?, ?, ?, ?, ?, ?)", tbID.Text, r("YPID"), r("SL"), r("YPFJ"), r("YLSJ"), r("XPFJ"), r("XLSJ")})
            ' The stock saved with each line is the amount read when the drug was picked.
            cmds.Add({"UPDATE DrugInfo SET PFJ = ?, LSJ = ? WHERE ID = ?", r("XPFJ"), r("XLSJ"), r("YPID")})
        Next
        db.RunInOne(cmds)
        MsgBox("调价单 " & tbID.Text & " 保存成功！", MsgBoxStyle.Information, "提示")
        Return True
    End Function

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' The form is cleared only after a successful save, so an empty bill keeps the form as it
        ' is.
        If SaveBill() Then Call tsbClear_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbSaveP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveP.Click
        If Not SaveBill() Then Exit Sub
        ' Printing runs before clearing because it reads dt, tbID and the date.
        Call tsbPrint_Click(Nothing, Nothing)
        Call tsbClear_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Prints the bill through the typed table tjd.</summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Dim ds As New dsPrint
        For Each r As DataRow In dt.Rows
            ' Dropping YPID leaves 11 values, which fill tjd by position.
            ds.tjd.Rows.Add(r.ItemArray.Skip(1).ToArray)
        Next
        db.PrintTable("药品调价单  " & tbID.Text & "  " & dtpDate.Value.ToShortDateString, ds.tjd)
    End Sub
End Class
