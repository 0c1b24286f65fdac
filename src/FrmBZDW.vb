Imports System.Data.OleDb

Public Class FrmBZDW

    ''' <summary>
    ''' Set to True by DataInit and to False only after tsbEdit_Click loads a row; btnSave_Click
    ''' passes it to SaveItem to choose between adding a new unit and changing an existing one.
    ''' </summary>
    Dim db As Database
    Dim Conn As OleDbConnection
    Dim isAdd As Boolean
    Dim dt As DataTable
    Dim strFill As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        Call DataInit()
    End Sub

    Private Sub dgvInfo_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvInfo.CellMouseDoubleClick
        ' Double-click reuses the edit button's handler but passes Nothing for sender and args, so
        ' tsbEdit_Click must not read either. The clicked cell is not passed on.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub FrmBZDW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' The two selected columns line up in order with the two header texts given to FillGrid
        ' below, ID under "编码" and Name under "名称".
        strFill = "SELECT ID, Name FROM DrugUnit ORDER BY ID"
        dt = db.FillGrid(dgvInfo, db.RunSelectSQL(strFill), "编码", "名称")
        ' Every save or delete reruns this handler, so the grid is refilled and the panel always
        ' returns to add mode afterwards.
        Call DataInit()
    End Sub

    ''' <summary>Empties the edit panel for a new 单位.</summary>
    Private Sub DataInit()
        isAdd = True
        txtID.Text = ""
        txtName.Text = ""
        ' The ID can be typed only when adding; tsbEdit_Click locks it so that in edit mode
        ' SaveItem receives the ID loaded from the grid.
        txtID.ReadOnly = False
        lblZT.Text = "新增单位"
        tslZT.Text = lblZT.Text
    End Sub

    ''' <summary>Loads the selected 单位 into the edit panel.</summary>
    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' When EditItem returns False, the mode, the lock on the ID and both status texts stay as
        ' they were.
        If Not db.EditItem(dgvInfo, txtID, txtName) Then Exit Sub
        isAdd = False
        txtID.ReadOnly = True
        lblZT.Text = "修改单位"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The values follow the order of the field list "ID,Name" and are trimmed first; only on
        ' success is the form reloaded.
        If db.SaveItem("DrugUnit", isAdd, "ID,Name", txtID.Text.Trim, txtName.Text.Trim) Then Call FrmBZDW_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' DeleteItem is given the grid rather than an ID, and the same reload follows only on
        ' success.
        If db.DeleteItem("DrugUnit", dgvInfo) Then Call FrmBZDW_Load(Nothing, Nothing)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
