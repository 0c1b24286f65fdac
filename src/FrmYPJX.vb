Imports System.Data.OleDb
Public Class FrmYPJX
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

    Private Sub FrmYPJX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Also reached after each successful save or delete, so every call builds a new Database,
        ' re-queries DrugForm into the grid and keeps the returned table in m_dt.
        m_objDb = New Database
        m_Sql = "SELECT ID, Name FROM DrugForm ORDER BY ID"
        m_dt = m_objDb.FillGrid(dgvInfo, m_objDb.RunSelectSQL(m_Sql), "编码", "名称")
        ' Ending with tsbNew_Click leaves the panel empty and m_IsNew True after every load or
        ' reload.
        Call tsbNew_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Empties the edit panel for a new 剂型.</summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        ' SaveRecord passes m_IsNew to SaveItem, and the ID box can be typed into only in this
        ' mode.
        m_IsNew = True
        txtID.Text = ""
        txtName.Text = ""
        txtID.ReadOnly = False
        lblZT.Text = "新增剂型"
        tslZT.Text = lblZT.Text
    End Sub

    ''' <summary>Loads the selected 剂型 into the edit panel.</summary>
    Private Sub Edit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' If EditItem returns False, the mode and labels stay as they were.
        If Not m_objDb.EditItem(dgvInfo, txtID, txtName) Then Exit Sub
        m_IsNew = False
        txtID.ReadOnly = True
        lblZT.Text = "修改剂型"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub SaveRecord()
        ' Both fields are trimmed and passed in the order of the "ID,Name" column list; only a
        ' True result reloads the form.
        If m_objDb.SaveItem("DrugForm", m_IsNew, "ID,Name", txtID.Text.Trim, txtName.Text.Trim) Then Call FrmYPJX_Load(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' A True result reloads the grid and resets the panel to new-record mode.
        If m_objDb.DeleteItem("DrugForm", dgvInfo) Then Call FrmYPJX_Load(Nothing, Nothing)
    End Sub
End Class
