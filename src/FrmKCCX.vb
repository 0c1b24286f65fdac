Imports System.Data.OleDb

Public Class FrmKCCX
    '定义数据库对象
    Dim db As New Database
    '用于进行数据的显示、排序、搜索等
    Dim view As DataView
    '用于记录所有数据
    Dim dt As DataTable
    '用于记录类别名
    Dim strLB As String

    Private Sub 菜单关闭事件(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs once, before this form is first created or a shared member used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmKCCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The category list is filled first, so tsbBegin_Click, called here with no sender, finds
        ' tsbLB.Text ready and the first view already follows the chosen category.
        db.InitQuery(tsbLB, Nothing, Nothing)
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    ''' <summary>The stock held that meets the condition, with the drug's names.</summary>
    Private Sub ShowStock(ByVal where As String, ByVal ParamArray values() As Object)
        ' dt keeps the returned table, so the row count and the sums below come from exactly the
        ' rows just loaded.
        dt = db.StockLines(dgvInfo, where, values)
        tsl0.Text = "共 " & dt.Rows.Count & " 条"
        db.ShowSums(dt, tslNum, "SL", tslJJ, "JJJE", tslJE, "LSJE")
    End Sub

    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        strLB = tsbLB.Text
        ' Each ? takes one value in order, so the category is passed twice; choosing '全部' makes
        ' the first test true and lets every row through.
        ShowStock("(? = '全部' OR y.LB = ?)", strLB, strLB)
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ShowStock("1 = 1")
    End Sub

    Private Sub tsbPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPH.Click
        ' The text is wrapped in % to match anywhere in the batch field; an empty box gives "%%",
        ' which matches every non-null value.
        ShowStock("s.PH LIKE ?", "%" & txtPH.Text.Trim & "%")
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        db.ExportGrid(dgvInfo)
    End Sub
End Class
