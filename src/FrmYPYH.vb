''' <summary>
''' Lists stock batches in the dgvInfo grid, either filtered by the category in tsbLB or unfiltered,
''' and can record a care entry for each listed batch or export the grid. Load creates the Database,
''' fills tsbLB and runs the filtered query, so dt is set before tsbYH can use it. Each query
''' replaces dt, and tsbYH records exactly the rows of the last query.
''' </summary>
Public Class FrmYPYH
    Dim db As Database
    Dim dv As DataView
    Dim dt As DataTable
    Private strWhere As String

    ''' <summary>
    ''' Closing here goes through the designer's Dispose, which frees its components.
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    Private Sub FrmYPYH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        db.InitQuery(tsbLB, Nothing, Nothing)
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' The category text fills both placeholders, so choosing '全部' makes the first test true
        ' and every row passes.
        dt = db.StockLines(dgvInfo, "(? = '全部' OR y.LB = ?)", tsbLB.Text, tsbLB.Text)
        tslNum.Text = dt.Rows.Count
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        dt = db.StockLines(dgvInfo, "1 = 1")
        tslNum.Text = dt.Rows.Count
    End Sub

    ''' <summary>Records a care entry for every listed batch.</summary>
    Private Sub tsbYH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbYH.Click
        ' Math.Max keeps Maximum at 1 or more, so with an empty table the bar simply stays at 0.
        proJD.Maximum = Math.Max(1, dt.Rows.Count)
        proJD.Value = 0
        For Each r As DataRow In dt.Rows
            ' Each batch gets one row dated today, with the result fixed as '正常' and the current
            ' user as operator.
            db.RunSQL("INSERT INTO CareInfo (RQ, YPID, PH, YXQ, SL, JG, CZY) VALUES (?, ?, ?, ?, ?, ?, ?)", Today.ToString("yyyy-MM-dd"), r("YPID"), r("PH"), r("YXQ"), r("SL"), "正常", Database.StrUser)
            proJD.Value += 1
        Next
        tsl2.Text = "已记录 " & dt.Rows.Count & " 条养护记录"
        MsgBox(tsl2.Text, MsgBoxStyle.Information, "养护")
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        db.ExportGrid(dgvInfo)
    End Sub
End Class
