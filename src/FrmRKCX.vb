Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class FrmRKCX
#Region " 字段属性和方法 "
    '数据源
    Dim MyDB As Database
    Dim dv As DataView
    '入库基础数据
    Dim dt As DataTable
    Dim DtState As String
#End Region

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Runs once per type, before the first instance of this form is created.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmRKCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyDB = New Database
        MyDB.InitQuery(tsbLB, dtpBegin, dtpEnd)
        ' Creates the database helper and fills the category and date controls first, because the
        ' date-range query reads their values and runs right after to give the initial list.
        Call tsbBegin_Click(Nothing, Nothing)
    End Sub

    Private Sub ShowLines(ByVal where As String, ByVal ParamArray values() As Object)
        ' dt is replaced by each query's result, so the count and totals below describe the lines
        ' currently in the grid.
        dt = MyDB.InLines(dgvInfo, Database.InCols, Database.InHeads, where, values)
        tsl0.Text = "共 " & dt.Rows.Count & " 条"
        MyDB.ShowSums(dt, tslNum, "SL", tslJJ, "JJJE", tslPF, "PFJE", tslJE, "LSJE", tsl6, "JXCJ")
    End Sub

    ''' <summary>The receipt lines of the dates and the category.</summary>
    Private Sub tsbBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbBegin.Click
        ' The end date moves one day forward and is compared with "<", so receipts from the whole
        ' end day are included: an end of the 5th becomes "< the 6th". The category is passed
        ' twice because the first placeholder checks for 全部, which turns off the category filter.
        ShowLines("b.RQ >= ? AND b.RQ < ? AND (? = '全部' OR y.LB = ?)", dtpBegin.Value.ToString("yyyy-MM-dd"), dtpEnd.Value.AddDays(1).ToString("yyyy-MM-dd"), tsbLB.Text, tsbLB.Text)
    End Sub

    Private Sub tsbAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAll.Click
        ' "1 = 1" keeps the where clause valid without parameters, so every line is listed
        ' whatever the date or category.
        ShowLines("1 = 1")
    End Sub

    Private Sub tsbPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPH.Click
        ' The trimmed text is wrapped in % to match it anywhere in PH; empty text gives "%%",
        ' which matches every non-null PH.
        ShowLines("d.PH LIKE ?", "%" & tstPH.Text.Trim & "%")
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        MyDB.ExportGrid(dgvInfo)
    End Sub
End Class
