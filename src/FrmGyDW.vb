Imports System.Data.OleDb
Public Class FrmGYDW

  '创建局部变量.
  Private DB As New Database
  Dim conn As OleDbConnection
  ''' <summary>
  ''' Passed to SaveItem as its add flag. tsbNew_Click sets it True, and tsbEdit_Click sets it False
  ''' only after a row loads.
  ''' </summary>
  Dim csAdd As Boolean '定义添加记录
  Dim dt As DataTable
  Dim str As String

  Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
    CloseForm()
  End Sub

  Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Passes Nothing, so tsbEdit_Click must not use sender or e.
  ''' </summary>
  Private Sub dgvInfo_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellContentClick
    ' Any click on cell content loads the current row into the edit panel.
    tsbEdit_Click(Nothing, Nothing)
  End Sub

  Private Sub FrmGYDW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Also runs after each successful save or delete, so the grid is queried again.
    DB = New Database
    str = "SELECT ID, Name, PY, Tel FROM SupplierInfo ORDER BY ID"
    dt = DB.FillGrid(dgvInfo, DB.RunSelectSQL(str), "编码", "名称", "拼音码", "电话")
    ' Every load, first or repeated, leaves the panel empty and in add mode.
    Call tsbNew_Click(Nothing, Nothing)
  End Sub

  ''' <summary>Empties the edit panel for a new 供药单位.</summary>
  Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
    csAdd = True
    txtID.Text = ""
    txtName.Text = ""
    txtPY.Text = ""
    txtTel.Text = ""
    ' ID can be typed only in add mode; tsbEdit_Click sets it back to read-only.
    txtID.ReadOnly = False
    lblZT.Text = "新增供药单位"
    tslZT.Text = lblZT.Text
  End Sub

  ''' <summary>Loads the selected 供药单位 into the edit panel.</summary>
  Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
    ' When EditItem returns False, the mode flag, the ID lock and both status labels keep their
    ' previous values.
    If Not DB.EditItem(dgvInfo, txtID, txtName, txtPY, txtTel) Then Exit Sub
    csAdd = False
    txtID.ReadOnly = True
    lblZT.Text = "修改供药单位"
    tslZT.Text = lblZT.Text
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    ' The four trimmed values follow the order of the column list. A True result reloads the form,
    ' which refreshes the grid and resets to add mode.
    If DB.SaveItem("SupplierInfo", csAdd, "ID,Name,PY,Tel", txtID.Text.Trim, txtName.Text.Trim, txtPY.Text.Trim, txtTel.Text.Trim) Then Call FrmGYDW_Load(Nothing, Nothing)
  End Sub

  Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
    ' The form reloads only when DeleteItem reports True.
    If DB.DeleteItem("SupplierInfo", dgvInfo) Then Call FrmGYDW_Load(Nothing, Nothing)
  End Sub

  ''' <summary>
  ''' Does the same as btnClose_Click.
  ''' </summary>
  Private Sub CloseForm()
    Me.Close()
  End Sub
End Class
