Imports System.Data.OleDb
Imports System.Data
Partial Public Class FrmYDWH
    ''' <summary>
    ''' mDb is created in the Load handler, so every handler that uses it depends on Load having run
    ''' first.
    ''' </summary>
    Private mDb As Database
    Private mDataView As DataView
    Private mConnection As OleDbConnection
    ''' <summary>
    ''' True while the detail panel holds a new drug, False after a grid row was loaded for editing;
    ''' SaveItem receives it to tell adding from updating.
    ''' </summary>
    Private mFlag As Boolean
    Private mTable As DataTable
    Private mText As String

    ''' <summary>
    ''' Runs once, before the first instance of the form is created.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    '退出
    Private Sub tsbClose_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles tsbClose.Click, btnClose.Click
        Me.Close()
    End Sub

    Private Sub tsbCX_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles tsbCX.Click
        Call QueryData()
    End Sub

    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                      Handles dgvInfo.CellDoubleClick
        ' Double-clicking a row reuses the edit toolbar handler, passing Nothing for sender
        ' and e.
        Call tsbEdit_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Same query as the search button.
    ''' </summary>
    Private Sub tsbBr_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles tsbBr.Click
        Call QueryData()
    End Sub

    ''' <summary>
    ''' The category tree is built from cboLB's items, so it mirrors the DrugClass list read at load
    ''' time. Setting SelectedNode raises AfterSelect, which lists all drugs before the panel is
    ''' cleared.
    ''' </summary>
    Private Sub FrmYDWH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mDb = New Database
        cboDW.Items.AddRange(mDb.Names("DrugUnit"))
        cboLB.Items.AddRange(mDb.Names("DrugClass"))
        cboJX.Items.AddRange(mDb.Names("DrugForm"))
        cboCL.Items.AddRange(New Object() {"是", "否"})
        cboTJ.Items.AddRange(New Object() {"常温", "阴凉", "冷藏"})
        ' The tree holds every category under one root for all drugs.
        trwFL.Nodes.Clear()
        Dim root As TreeNode = trwFL.Nodes.Add("全部药品")
        For Each item As String In cboLB.Items
            root.Nodes.Add(item)
        Next
        root.Expand()
        trwFL.SelectedNode = root
        ' Loading ends in add mode, with mFlag set to True.
        Call tsbNew_Click(Nothing, Nothing)
    End Sub

    ''' <summary>Shows the drugs the query finds.</summary>
    Private Sub ShowDrugs(ByVal sql As String, ByVal ParamArray values() As Object)
        ' The caller's text goes between the FROM clause and ORDER BY, so it must be empty or a
        ' full WHERE clause whose ? placeholders match values in order. The column order must
        ' match the header order passed to FillGrid.
        mDataView = mDb.RunSelectSQL("SELECT ID, Name, PY, GG, DW, CS, PZWH, LB, JX, CL, BL, CLJ, TJ, TXM, PFJ, LSJ, XX FROM DrugInfo " & sql & " ORDER BY ID", values)
        mTable = mDb.FillGrid(dgvInfo, mDataView, "编码", "名称", "拼音码", "规格", "单位", "生产厂家", "批准文号", "类别", "剂型", "拆零", "拆零比例", "拆零价", "储存条件", "条形码", "批发价", "零售价", "库存下限")
        ' The count is appended to lblZT's current text, so the status line shows the current mode
        ' followed by the count.
        tslZT.Text = lblZT.Text & "  共 " & mTable.Rows.Count & " 种药品"
    End Sub

    Private Sub trwFL_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trwFL.AfterSelect
        txtFL.Text = e.Node.Text
        ' Only the root has no parent, so selecting it lists every drug. A category node filters
        ' LB by its own text, which is passed as a parameter.
        If e.Node.Parent Is Nothing Then
            ShowDrugs("")
        Else
            ShowDrugs("WHERE LB=?", e.Node.Text)
        End If
    End Sub

    ''' <summary>Lists the drugs whose pinyin code or name holds the search text; all when it is empty.</summary>
    Private Sub QueryData()
        ' For example, "ab" becomes "%ab%". An empty box gives "%%", which matches every row whose
        ' PY or Name is not null.
        mText = "%" & tsbPY.Text.Trim & "%"
        ShowDrugs("WHERE PY LIKE ? OR Name LIKE ?", mText, mText)
    End Sub

    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        mFlag = True
        For Each ctl As Control In GroupBox1.Controls
            ' Only direct children of GroupBox1 are cleared; controls nested inside containers
            ' within it keep their text.
            If TypeOf ctl Is TextBox OrElse TypeOf ctl Is ComboBox Then ctl.Text = ""
        Next
        ' With a category node selected, the new drug defaults to that category; with the root
        ' selected, the category stays blank.
        If trwFL.SelectedNode IsNot Nothing AndAlso trwFL.SelectedNode.Parent IsNot Nothing Then cboLB.Text = trwFL.SelectedNode.Text
        ' The ID can be typed only in add mode, while edit mode locks it.
        txtID.ReadOnly = False
        ErrorProvider1.Clear()
        lblZT.Text = "新增药品"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' When EditItem returns False, the handler stops before changing the mode or labels.
        If Not mDb.EditItem(dgvInfo, txtID, txtName, txtPY, txtGG, cboDW, txtCS, txtPZWH, cboLB, cboJX, cboCL, txtBL, txtCLJ, cboTJ, txtTXM, txtPFJ, txtLSJ, txtXX) Then Exit Sub
        mFlag = False
        txtID.ReadOnly = True
        ErrorProvider1.Clear()
        lblZT.Text = "修改药品"
        tslZT.Text = lblZT.Text
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ErrorProvider1.Clear()
        lblInfo.Text = ""
        ' An empty price, ratio or lower limit counts as 0; any other text must be a number.
        For Each box As TextBox In New TextBox() {txtBL, txtCLJ, txtPFJ, txtLSJ, txtXX}
            ' A blank box is written back as "0", so the user sees the value that will be saved.
            If box.Text.Trim = "" Then box.Text = "0"
            If Not IsNumeric(box.Text) Then
                ErrorProvider1.SetError(box, "请输入数字")
                lblInfo.Text = "价格、拆零比例和库存下限必须是数字！"
                box.Focus()
                ' Checking stops at the first bad box and focus lands there; boxes checked before
                ' it may already hold "0".
                Exit Sub
            End If
        Next
        ' Values follow the column list's order. CDbl runs only after every numeric box passed
        ' IsNumeric. Apart from ID, Name and PY, text fields are saved untrimmed.
        If mDb.SaveItem("DrugInfo", mFlag, "ID,Name,PY,GG,DW,CS,PZWH,LB,JX,CL,BL,CLJ,TJ,TXM,PFJ,LSJ,XX", txtID.Text.Trim, txtName.Text.Trim, txtPY.Text.Trim, txtGG.Text, cboDW.Text, txtCS.Text, txtPZWH.Text, cboLB.Text, cboJX.Text, cboCL.Text, CDbl(txtBL.Text), CDbl(txtCLJ.Text), cboTJ.Text, txtTXM.Text, CDbl(txtPFJ.Text), CDbl(txtLSJ.Text), CDbl(txtXX.Text)) Then
            ' After a successful save, the grid is requeried with the search box text rather than
            ' the tree filter, and the form returns to add mode.
            Call QueryData()
            Call tsbNew_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' The refresh uses the search box query, so any tree category filter is replaced.
        If mDb.DeleteItem("DrugInfo", dgvInfo) Then Call QueryData()
    End Sub
End Class
