Imports System.Data.OleDb
''' <summary>
''' Partial class: the date pickers, supplier combo, batch box and grid are declared in the designer
''' file.
''' </summary>
Public Class FrmGYCX

#Region "声明变量"
  Private DB As New Database
  Dim dtPhone As DataView
  Private dtInfo As DataTable
  Dim str As String
#End Region

#Region "自定义函数"


#End Region

#Region "按钮功能函数"

#End Region


  Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
    Me.Close()
  End Sub

  Private Sub FrmGYCX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' If setting up the date pickers here raises ValueChanged, the handler below runs while no
    ' supplier is selected yet and leaves at its guard.
    DB.InitQuery(Nothing, dtpBegin, dtpEnd)
    tsbGY.Items.AddRange(DB.Names("SupplierInfo"))
  End Sub

  ''' <summary>
  ''' Each ? in where takes the next value in order. The returned table is kept in dtInfo, so the
  ''' row count label and the sums both read the same rows.
  ''' </summary>
  Private Sub ShowLines(ByVal where As String, ByVal ParamArray values() As Object)
    dtInfo = DB.InLines(dgvInfo, Database.InCols, Database.InHeads, where, values)
    tsl0.Text = "共 " & dtInfo.Rows.Count & " 条"
    DB.ShowSums(dtInfo, tslNum, "SL", tslJJ, "JJJE", tslPF, "PFJE", tslJE, "LSJE", tsl6, "JXCJ")
  End Sub

  ''' <summary>The chosen supplier's receipt lines of the dates.</summary>
  Private Sub tsbGY_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGY.SelectedIndexChanged, dtpBegin.ValueChanged, dtpEnd.ValueChanged
    ' A date change before any supplier is chosen does nothing.
    If tsbGY.SelectedIndex < 0 Then Exit Sub
    ' The end date gets one extra day and uses a strict <, so the last picked day counts whole.
    ' Picking the same day in both pickers gives RQ >= that day and < the next day.
    ShowLines("b.GY = ? AND b.RQ >= ? AND b.RQ < ?", tsbGY.Text, dtpBegin.Value.ToString("yyyy-MM-dd"), dtpEnd.Value.AddDays(1).ToString("yyyy-MM-dd"))
  End Sub

  Private Sub tsbAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbAll.Click
    ' Uses the same supplier filter but drops the date range.
    ShowLines("b.GY = ?", tsbGY.Text)
  End Sub

  Private Sub tsbPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPH.Click
    ' Wrapping the trimmed text in % makes a contains match. An empty box gives "%%", which
    ' matches every row whose PH is not null.
    ShowLines("d.PH LIKE ?", "%" & tstPH.Text.Trim & "%")
  End Sub

  Private Sub tsbOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOut.Click
    DB.ExportGrid(dgvInfo)
  End Sub
End Class
