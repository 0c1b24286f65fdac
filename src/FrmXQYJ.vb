' Lists stock whose expiry date falls between two picked dates, optionally limited to one drug
' category. On load the range runs from today to three months ahead, the category list is filled
' from the DrugClass names, and the query runs once so the grid is never empty on opening. The
' query hands a filter to StockLines, which fills dgvInfo and returns the table. Row count and SL
' and JJJE totals then go to the status bar.
Imports System.Data
Imports System.Data.OleDb

Public Class FrmXQYJ
    Private MyDatabase As New Database
    Private MyDataViewEx As DataView            '视图
    Private MyInitDS As DataTable               '数据表
    Private SortField As String

#Region "事件"
    ''' <summary>
    ''' 关闭窗口
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

#End Region

    Private Sub FrmXQYJ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtpBegin.Value = Today
        dtpEnd.Value = Today.AddMonths(3)
        cboLB.Items.AddRange(MyDatabase.Names("DrugClass"))
        ' Must come after the dates and category list are set, since the query reads them.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The stock whose expiry falls in the dates, in the ticked category, nearest expiry first.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' An unticked box sends "全部", which matches every category in the filter below.
        Dim lb As String = IIf(chkLB.Checked, cboLB.Text, "全部")
        ' The category is passed twice because OleDb parameters are positional. With "全部", the
        ' first test is true and y.LB is ignored.
        MyInitDS = MyDatabase.StockLines(dgvInfo, "s.YXQ >= ? AND s.YXQ <= ? AND (? = '全部' OR y.LB = ?)", dtpBegin.Value.ToString("yyyy-MM-dd"), dtpEnd.Value.ToString("yyyy-MM-dd"), lb, lb)
        tsl0.Text = "共 " & MyInitDS.Rows.Count & " 条"
        MyDatabase.ShowSums(MyInitDS, tslNum, "SL", tslJE, "JJJE")
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        MyDatabase.ExportGrid(dgvInfo)
    End Sub

    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        MyDatabase.PrintGrid(dgvInfo)
    End Sub
End Class
