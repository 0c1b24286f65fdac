' Manages the member card table: the form builds a fixed 13-column table, fills it from
' CustomerInfo and binds it to the grid, then uses the text boxes below as the edit area. The ZT
' flag chooses what Save does: picking a grid row copies that row into the boxes, remembers its ID
' and switches to edit mode, while New clears the boxes and switches to add mode. Save writes to
' the database first and then mirrors the same values into the bound table, so the grid changes
' without a reload. Any text change re-enables Save, and Save and New are kept enabled or disabled
' together.
Imports System.Data.OleDb
Public Class FrmHYGL
    Dim db As Database
    Dim conn As OleDbConnection
    '状态 Ture 增加 False 编辑
    Private ZT As Boolean
    Dim dt As DataTable '会员信息表
    ''' <summary>
    ''' ID of the row being edited: set from hidden column 12 when a row is picked, or to a fresh
    ''' value when a new member is inserted, and used as the WHERE key of the update.
    ''' </summary>
    Dim ID As String 'Dt中的主键

    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub FrmHYGL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ZT = True
        db = New Database
        conn = RalmeTra.I_DB.Connection
        With db
            Call .InitSex(cboSex)
            Call .InitJB(cboJB)
        End With

        ' Column order matters: the grid headers below and the Cells(0..12) reads in
        ' dgvInfo_CurrentCellChanged both address these columns by index, with ID fixed at index
        ' 12.
        dt = New DataTable
        With dt
            .TableName = "CustomerInfo"
            .Columns.Add("Kh", GetType(String)) '会员卡号
            .Columns.Add("Name", GetType(String)) '姓名
            .Columns.Add("Sex", GetType(String)) '性别
            ' Age and Jf are Double columns but are filled from text in btnSave_Click, which
            ' relies on the IsNumeric check there.
            .Columns.Add("Age", GetType(Double)) '年龄
            .Columns.Add("Sfz", GetType(String)) '身份证
            .Columns.Add("Tel", GetType(String)) '电话
            .Columns.Add("PY", GetType(String)) '拼音代码
            .Columns.Add("DZ", GetType(String))
            .Columns.Add("Bz", GetType(String))
            .Columns.Add("JB", GetType(String))
            .Columns.Add("JBQk", GetType(String))
            .Columns.Add("Jf", GetType(Double))
            .Columns.Add("ID", GetType(String))
        End With
        dgvInfo.DataSource = dt
        AddHandler dgvInfo.MouseUp, AddressOf Database.PickRow
        dgvInfo.Columns(0).HeaderText = "会员卡号"
        dgvInfo.Columns(1).HeaderText = "姓名"
        dgvInfo.Columns(2).HeaderText = "性别"
        dgvInfo.Columns(3).HeaderText = "年龄"
        dgvInfo.Columns(4).HeaderText = "身份证"
        dgvInfo.Columns(5).HeaderText = "电话"
        dgvInfo.Columns(6).HeaderText = "拼音代码"
        dgvInfo.Columns(7).HeaderText = "住址"
        dgvInfo.Columns(8).HeaderText = "备注"
        dgvInfo.Columns(9).HeaderText = "档案级别"
        dgvInfo.Columns(10).HeaderText = "级别情况"
        dgvInfo.Columns(11).HeaderText = "积分"
        ' The ID column stays in the table and is read by index, but is not shown.
        dgvInfo.Columns(12).Visible = False

        Dim sql As String = "Select * From CustomerInfo "
        With conn
            If .State = ConnectionState.Closed Then
                .Open()
            End If
        End With
        Dim da As New OleDb.OleDbDataAdapter(sql, conn)
        ' Fill matches the query's columns to the predefined columns by name; any extra database
        ' column is appended after index 12, so the indexed reads are not shifted.
        da.Fill(dt)

        da.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtKH.Text = "" Then
            MsgBox("请先输入会员卡号！", MsgBoxStyle.Information, "提示")
            txtKH.Focus()
            Exit Sub
        End If
        If txtName.Text = "" Then
            MsgBox("请先输入客户姓名")
            txtName.Focus()
            Exit Sub
        End If
        ' Blank age and points become 0 so that the numeric check below and the Double columns
        ' accept them.
        If txtAge.Text = "" Then
            txtAge.Text = "0"
        End If
        If txtJF.Text = "" Then
            txtJF.Text = "0"
        End If
        If Not IsNumeric(txtAge.Text) Or Not IsNumeric(txtJF.Text) Then
            MsgBox("年龄和积分必须是数字！", MsgBoxStyle.Information, "提示")
            txtAge.Focus()
            Exit Sub
        End If
        '保存卡片信息
        If ZT = True Then
            ' Only add mode rejects a card number already in the table; single quotes are doubled
            ' so that the number stays one SQL string literal.
            If db.isRepeat("Select ID From CustomerInfo Where Kh='" & txtKH.Text.Replace("'", "''") & "'") = True Then
                MsgBox("该客户已存在！请重新核实，谢谢！", MsgBoxStyle.Information, "重复信息")
                txtKH.Focus()
                Exit Sub
            End If

            ID = db.GUIDcreate()
            ' OleDb binds ? placeholders by position and ignores the parameter names, so the
            ' AddWithValue calls must follow this column order exactly.
            Dim sql As String = "insert into customerInfo (Kh,Name,Sex,Age,Sfz,Tel,PY,DZ,Bz,JB,JBQk,Jf,ID) values (?,?,?,?,?,?,?,?,?,?,?,?,?)"

            With conn
                If .State = ConnectionState.Closed Then
                    .Open()
                End If

                Dim cmd As OleDbCommand = New OleDbCommand(sql, conn)
                With cmd.Parameters
                    .AddWithValue("@Kh", txtKH.Text)
                    .AddWithValue("@Name", txtName.Text)
                    .AddWithValue("@Sex", cboSex.Text)
                    .AddWithValue("@Age", txtAge.Text)
                    .AddWithValue("@Sfz", txtSFZ.Text)
                    .AddWithValue("@Tel", txtTel.Text)
                    .AddWithValue("@PY", txtPY.Text)
                    .AddWithValue("@DZ", txtDZ.Text)
                    .AddWithValue("@Bz", txtBZ.Text)
                    .AddWithValue("@JB", cboJB.Text)
                    .AddWithValue("@JBQk", txtJBQK.Text)
                    .AddWithValue("@Jf", txtJF.Text)
                    .AddWithValue("@ID", ID)
                End With
                cmd.ExecuteNonQuery()
            End With
            MsgBox("新客户信息保存完毕！", MsgBoxStyle.Information, "成功")
            ' The new row is added with the same 13 values in table column order, so it appears in
            ' the grid without a reload.
            dt.Rows.Add(txtKH.Text, txtName.Text, cboSex.Text, txtAge.Text, txtSFZ.Text, txtTel.Text, txtPY.Text, txtDZ.Text, txtBZ.Text, cboJB.Text, txtJBQK.Text, txtJF.Text, ID)
        Else

            ' ID is bound last because it fills the WHERE placeholder after the twelve SET values.
            Dim sql As String = "update CustomerInfo Set Kh=?,Name=?,Sex=?,Age=?,Sfz=?,Tel=?,PY=?,DZ=?,Bz=?,JB=? , JBQk=?, Jf=? Where ID=?"
            With conn
                If .State = ConnectionState.Closed Then
                    .Open()
                End If

                Dim cmd As OleDbCommand = New OleDbCommand(sql, conn)
                With cmd.Parameters
                    .AddWithValue("@Kh", txtKH.Text)
                    .AddWithValue("@Name", txtName.Text)
                    .AddWithValue("@Sex", cboSex.Text)
                    .AddWithValue("@Age", txtAge.Text)
                    .AddWithValue("@Sfz", txtSFZ.Text)
                    .AddWithValue("@Tel", txtTel.Text)
                    .AddWithValue("@PY", txtPY.Text)
                    .AddWithValue("@DZ", txtDZ.Text)
                    .AddWithValue("@Bz", txtBZ.Text)
                    .AddWithValue("@JB", cboJB.Text)
                    .AddWithValue("@JBQk", txtJBQK.Text)
                    .AddWithValue("@Jf", txtJF.Text)
                    .AddWithValue("@ID", ID)
                End With
                cmd.ExecuteNonQuery()
            End With

            MsgBox("新客户信息保存完毕！", MsgBoxStyle.Information, "成功")
            ' The grid row takes the saved values, as the added row does.
            dt.Rows.Cast(Of DataRow).First(Function(r) r("ID").ToString = ID).ItemArray = New Object() {txtKH.Text, txtName.Text, cboSex.Text, txtAge.Text, txtSFZ.Text, txtTel.Text, txtPY.Text, txtDZ.Text, txtBZ.Text, cboJB.Text, txtJBQK.Text, txtJF.Text, ID}
        End If
        ' Disabling Save also disables New through btnSave_EnabledChanged, until a box changes
        ' again.
        btnSave.Enabled = False
    End Sub

    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        ZT = True
        Call [Empty]()
    End Sub
    ''' <summary>
    ''' Both combo boxes keep their text, and each box that was not already empty raises
    ''' TextChanged, which re-enables Save.
    ''' </summary>
    Private Sub [Empty]()
        txtKH.Text = ""
        txtName.Text = ""
        txtID.Text = ""
        txtAge.Text = ""
        txtDZ.Text = ""
        txtTel.Text = ""
        txtJBQK.Text = ""
        txtSFZ.Text = ""
        txtBZ.Text = ""
        txtPY.Text = ""
        txtJF.Text = ""
        txtKH.Focus()
    End Sub
    Private Sub btnSave_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.EnabledChanged
        ' Keeps New in step with Save, so New can be used only while there are unsaved changes or
        ' before the first save.
        tsbNew.Enabled = btnSave.Enabled
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub

    Private Sub dgvInfo_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellClick
        ' Reloads the boxes even when the clicked cell is already current, so clicking the same
        ' row again discards unsaved changes and returns to edit mode.
        Call dgvInfo_CurrentCellChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shared by the grid events and tsbEdit: it switches to edit mode and copies the current row
    ''' into the boxes by column index.
    ''' </summary>
    Private Sub dgvInfo_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvInfo.CurrentCellChanged
        ZT = False
        ' With no current row (no rows, or the current cell cleared) there is nothing to read
        ' or edit, so the form goes back to add mode.
        If dgvInfo.CurrentRow Is Nothing Then
            ZT = True
            Call [Empty]()
            Exit Sub
        End If

        ' ToString turns a DBNull cell into an empty string, so null database fields show as empty
        ' boxes.
        ID = dgvInfo.CurrentRow.Cells(12).Value.ToString

        ' Filling the boxes raises their TextChanged handler, so picking a row enables Save.
        txtKH.Text = dgvInfo.CurrentRow.Cells(0).Value.ToString
        txtName.Text = dgvInfo.CurrentRow.Cells(1).Value.ToString
        cboSex.Text = dgvInfo.CurrentRow.Cells(2).Value.ToString
        txtAge.Text = dgvInfo.CurrentRow.Cells(3).Value.ToString
        txtSFZ.Text = dgvInfo.CurrentRow.Cells(4).Value.ToString
        txtTel.Text = dgvInfo.CurrentRow.Cells(5).Value.ToString
        txtPY.Text = dgvInfo.CurrentRow.Cells(6).Value.ToString
        txtDZ.Text = dgvInfo.CurrentRow.Cells(7).Value.ToString
        txtBZ.Text = dgvInfo.CurrentRow.Cells(8).Value.ToString
        cboJB.Text = dgvInfo.CurrentRow.Cells(9).Value.ToString
        txtJBQK.Text = dgvInfo.CurrentRow.Cells(10).Value.ToString
        txtJF.Text = dgvInfo.CurrentRow.Cells(11).Value.ToString

    End Sub

    ''' <summary>
    ''' A single handler covers every box; the combos use Enter and LostFocus rather than text
    ''' events, so merely entering a combo enables Save.
    ''' </summary>
    Private Sub txtKH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKH.TextChanged, txtName.TextChanged, txtID.TextChanged, txtAge.TextChanged, txtDZ.TextChanged, txtTel.TextChanged, txtJBQK.TextChanged, txtSFZ.TextChanged, txtBZ.TextChanged, txtPY.TextChanged, txtJF.TextChanged, cboJB.Enter, cboJB.LostFocus, cboSex.Enter, cboSex.LostFocus
        btnSave.Enabled = True
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' Edit only re-reads the current grid row; saving again applies the update branch.
        Call dgvInfo_CurrentCellChanged(Nothing, Nothing)
    End Sub

    Private Sub tsbDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        ' The bound table is changed only when DeleteItem returns True.
        If db.DeleteItem("CustomerInfo", dgvInfo) Then
            ' The row leaves the bound table, as on the bill screens. The current cell is cleared
            ' first, since Mono would move it onto the removed row; the boxes empty for a new member.
            Dim row As DataRow = dgvInfo.CurrentRow.DataBoundItem.Row
            dgvInfo.CurrentCell = Nothing
            dt.Rows.Remove(row)
        End If
    End Sub

    Private Sub tsbOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOut.Click
        ' Exports whatever the grid currently shows.
        db.ExportGrid(dgvInfo)
    End Sub


End Class
