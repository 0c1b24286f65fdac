Imports System.Data.OleDb
Public Class FrmYPLB

    Dim m_objDb As Database
    Dim m_Connection As OleDbConnection
    Dim m_IsNew As Boolean
    Dim m_dt As DataTable
    Dim m_Sql As String


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, tsbClose.Click
        Me.Close()
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveRecord()

    End Sub


    ''' <summary>
    ''' Edit receives Nothing for both sender and e here, so it must not read either argument.
    ''' </summary>
    Private Sub dgvInfo_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvInfo.CellMouseDoubleClick
        Edit(Nothing, Nothing)
    End Sub

    Private Sub FrmYPLB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs again after each successful save or delete: a new Database is created, DrugClass is
        ' re-read into the grid and its table is kept in m_dt.
        m_objDb = New Database
        m_Sql = "SELECT ID, Name FROM DrugClass ORDER BY ID"
        m_dt = m_objDb.FillGrid(dgvInfo, m_objDb.RunSelectSQL(m_Sql), "编码", "名称")
        ' Every load therefore ends in new-record mode with empty fields and m_IsNew True.
        Call tsbNew_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Empties the edit panel for a new 分类.</summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        ' m_IsNew is the flag SaveRecord hands to SaveItem; only in this mode can the ID be typed.
        m_IsNew = True
        txtID.Text = ""
        txtName.Text = ""
        txtID.ReadOnly = False
        lblZT.Text = "新增分类"
        tslZT.Text = lblZT.Text
    End Sub

    ''' <summary>Loads the selected 分类 into the edit panel.</summary>
    Private Sub Edit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' A False result from EditItem leaves the current mode and labels untouched.
        If Not m_objDb.EditItem(dgvInfo, txtID, txtName) Then Exit Sub
        m_IsNew = False
        ' The ID loaded from the grid is locked, so it cannot be changed before saving.
        txtID.ReadOnly = True
        lblZT.Text = "修改分类"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub SaveRecord()
        ' Values are trimmed and passed in the order of "ID,Name"; a True result reloads the form.
        If m_objDb.SaveItem("DrugClass", m_IsNew, "ID,Name", txtID.Text.Trim, txtName.Text.Trim) Then Call FrmYPLB_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' Only a True result from DeleteItem refreshes the grid and resets the panel.
        If m_objDb.DeleteItem("DrugClass", dgvInfo) Then Call FrmYPLB_Load(Nothing, Nothing)
    End Sub
End Class
