''' <summary>
''' Works through member follow-up visits: the top grid lists members whose stored next-visit date
''' (HFRQ) is on or before the chosen day, and choosing one loads that member's earlier visits into
''' the detail grid. Recording a visit inserts a VisitInfo row and moves HFRQ to the chosen next
''' date, while ending sets HFRQ to NULL; both then reload the list. The ID field carries the
''' selected member's key from the selection handler to the record, end and date-range query
''' actions, and all dates are passed to SQL as yyyy-MM-dd text.
''' </summary>
Public Class FrmHYHF
    Dim db As Database
    Dim dvCx As DataView  '用来查询某一天的会员回访的
    Dim dvRq As DataView  '查询某一个会员在一段时间范围内的 回访情况
    Dim dtHYInfo As DataTable '会员信息表

    Dim dtCx As DataTable '会员查询得到的回访信息
    Dim dtMX As DataTable '回访的明细信息
    Dim ID As String  '回访的主键

    ''' <summary>
    ''' The range is half-open: BeginDate is included and EndDate is the day after the chosen end.
    ''' </summary>
    Dim BeginDate As Date
    Dim EndDate As Date

    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub

    Private Sub FrmHYHF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' Defaults: the next visit is one month ahead and the history range starts one month back.
        dtpNext.Value = Today.AddMonths(1)
        dtpBegin.Value = Today.AddMonths(-1)
        Call btnFind_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Lists the members whose next follow-up (from the day of joining) falls due by that day.</summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' HFRQ <= ? is never true for NULL, so members whose follow-ups were ended never appear
        ' here.
        dvCx = db.RunSelectSQL("SELECT ID, Kh, Name, Sex, Tel, DZ, HFRQ FROM CustomerInfo WHERE HFRQ <= ? ORDER BY HFRQ, Kh", dtpDate.Value.ToString("yyyy-MM-dd"))
        dtHYInfo = db.FillGrid(dgvInfo, dvCx, "编号", "会员卡号", "姓名", "性别", "电话", "住址", "回访日期")
        ' Column 0 is the member ID, kept for the selection handler but hidden.
        dgvInfo.Columns(0).Visible = False
        lblNum.Text = "待回访 " & dvCx.Count & " 人"
        ' Refreshes the detail grid and label for whichever row is current after the reload.
        Call dgvInfo_SelectionChanged(Nothing, Nothing)
    End Sub

    ''' <summary>Shows the chosen member's earlier visits.</summary>
    Private Sub dgvInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvInfo.SelectionChanged
        ' With an empty list the detail grid and label keep their earlier contents.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        ID = dgvInfo.CurrentRow.Cells("ID").Value.ToString
        ' Newest visits first.
        dtMX = db.FillGrid(dgvMX, db.RunSelectSQL("SELECT RQ, XCRQ, CZY FROM VisitInfo WHERE HYID=? ORDER BY RQ DESC", ID), "回访日期", "下次回访", "操作员")
        lblZT.Text = "会员：" & dgvInfo.CurrentRow.Cells("Name").Value.ToString
    End Sub

    ''' <summary>Records today's visit and the next date.</summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        db.RunSQL("INSERT INTO VisitInfo (HYID, RQ, XCRQ, CZY) VALUES (?, ?, ?, ?)", ID, Today.ToString("yyyy-MM-dd"), dtpNext.Value.ToString("yyyy-MM-dd"), Database.StrUser)
        ' Moving HFRQ forward drops the member from the list when the next date is after the
        ' chosen day; for example, with the day set to today and the next visit a month ahead, the
        ' member disappears on reload.
        db.RunSQL("UPDATE CustomerInfo SET HFRQ=? WHERE ID=?", dtpNext.Value.ToString("yyyy-MM-dd"), ID)
        Call btnFind_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Ends the member's follow-ups: no next date.</summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        db.RunSQL("UPDATE CustomerInfo SET HFRQ=NULL WHERE ID=?", ID)
        Call btnFind_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The chosen member's visits in the date range.</summary>
    Private Sub btnFind2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind2.Click
        BeginDate = dtpBegin.Value.Date
        ' For example, a range from the 1st to the 10th queries RQ >= the 1st and RQ < the 11th,
        ' so visits on the 10th are still included.
        EndDate = dtpEnd.Value.Date.AddDays(1)
        ' Uses the ID of the member last selected in the top grid, not a member chosen on this
        ' tab.
        dvRq = db.RunSelectSQL("SELECT c.Kh, c.Name, v.RQ, v.XCRQ, v.CZY FROM VisitInfo v INNER JOIN CustomerInfo c ON v.HYID = c.ID WHERE v.HYID=? AND v.RQ >= ? AND v.RQ < ? ORDER BY v.RQ", ID, BeginDate.ToString("yyyy-MM-dd"), EndDate.ToString("yyyy-MM-dd"))
        dtCx = db.FillGrid(dgvHF, dvRq, "会员卡号", "姓名", "回访日期", "下次回访", "操作员")
        lblHF.Text = "共 " & dvRq.Count & " 次回访"
    End Sub

    Private Sub btnExcel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel2.Click
        db.ExportGrid(dgvHF)
    End Sub
End Class
