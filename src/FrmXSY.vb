' Maintains the SalesmanInfo records (ID, Name, PY, Tel) with a grid and an edit panel that share
' the IsNew flag. Edit, by button or double-click, copies the selected row into the panel and
' clears IsNew. New, and every reload, empties the panel and sets IsNew. Save passes IsNew to
' SaveItem to choose between adding and changing a record. After a successful save or delete, the
' load routine reruns, refreshing the grid and returning the panel to new mode.
Imports System.Data
Imports System.Data.OleDb

Public Class FrmXSY
    Private MyDatabase As New Database
    Private MyConnection As OleDbConnection
    Private IsNew As Boolean        '判断添加还是修改
    Private MyInitDS As DataTable
    Private SortField As String     '字段
#Region "事件"
    ''' <summary>
    ''' 新增销售员
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        Me.NewSalesman()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click, btnClose.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        Me.tsbEdit_Click(Nothing, Nothing)
    End Sub

#End Region

    Private Sub FrmXSY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each reload replaces the Database instance with a fresh one.
        MyDatabase = New Database
        MyInitDS = MyDatabase.FillGrid(dgvInfo, MyDatabase.RunSelectSQL("SELECT ID, Name, PY, Tel FROM SalesmanInfo ORDER BY ID"), "编码", "名称", "拼音码", "电话")
        ' Resets the panel after each reload, so a finished edit cannot be saved again as a
        ' change.
        Call NewSalesman()
    End Sub

    ''' <summary>Empties the edit panel for a new 销售员.</summary>
    Private Sub NewSalesman()
        IsNew = True
        txtID.Text = ""
        txtName.Text = ""
        txtPY.Text = ""
        txtTel.Text = ""
        ' ID is typed only for a new record. In edit mode it is locked as the loaded row's key.
        txtID.ReadOnly = False
        lblZT.Text = "新增销售员"
        tslZT.Text = lblZT.Text
    End Sub

    ''' <summary>Loads the selected 销售员 into the edit panel.</summary>
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' If EditItem reports failure, IsNew and the labels keep their previous state.
        If Not MyDatabase.EditItem(dgvInfo, txtID, txtName, txtPY, txtTel) Then Exit Sub
        IsNew = False
        txtID.ReadOnly = True
        lblZT.Text = "修改销售员"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Column names and values must stay in the same order. All four values are trimmed before
        ' saving.
        If MyDatabase.SaveItem("SalesmanInfo", IsNew, "ID,Name,PY,Tel", txtID.Text.Trim, txtName.Text.Trim, txtPY.Text.Trim, txtTel.Text.Trim) Then Call FrmXSY_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If MyDatabase.DeleteItem("SalesmanInfo", dgvInfo) Then Call FrmXSY_Load(Nothing, Nothing)
    End Sub
End Class
