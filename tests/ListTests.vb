''' <summary>The five simple lists, each opened from the settings menu.</summary>
Public Class ListTests
    Public Sub New()
        NewDb()
    End Sub

    ''' <summary>
    ''' Every column of the table, rows ordered by ID, fields joined by commas and rows by
    ''' semicolons.
    ''' </summary>
    Private Shared Function Rows(ByVal table As String) As String
        Return String.Join(";", New Database().RunSelectSQL("SELECT * FROM " & table & " ORDER BY ID").Table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ''' <summary>
    ''' Fills the two fields and saves; whether this adds or updates depends on the mode the form is
    ''' in at the time.
    ''' </summary>
    Private Shared Sub Save(ByVal frm As Form, ByVal id As String, ByVal name As String)
        Ctl(frm, "txtID").Text = id
        Ctl(frm, "txtName").Text = name
        Ctl(frm, "btnSave").PerformClick()
    End Sub

    <Theory>
    <InlineData("药品单位设置ToolStripMenuItem", "DrugUnit")>
    <InlineData("MnuJX", "DrugForm")>
    <InlineData("药品分类设置ToolStripMenuItem1", "DrugClass")>
    <InlineData("供药单位设置ToolStripMenuItem", "SupplierInfo")>
    <InlineData("销售员设置ToolStripMenuItem", "SalesmanInfo")>
    Public Sub ListAddsEditsAndDeletes(ByVal menuItem As String, ByVal table As String)
        ' The five forms use the same control names, so one body covers them all.
        Dim frm As Form = Open(menuItem)
        ' With no row to edit, Edit (as a double-click on the header) does nothing.
        Ctl(frm, "tsbEdit").PerformClick()
        Assert.Equal("", Ctl(frm, "txtID").Text)
        ' tsbNew puts the form in add mode before the two saves.
        Ctl(frm, "tsbNew").PerformClick()
        Save(frm, "01", "甲")
        Save(frm, "02", "乙")
        Assert.Equal(2, Ctl(frm, "dgvInfo").Rows.Count)
        Ctl(frm, "dgvInfo").CurrentCell = Ctl(frm, "dgvInfo").Rows(1).Cells(0)
        Ctl(frm, "tsbEdit").PerformClick()
        Assert.Equal("02", Ctl(frm, "txtID").Text)
        ' In edit mode the code is read-only, so saving 02 again changes its name instead of
        ' adding a row.
        Assert.True(Ctl(frm, "txtID").ReadOnly)
        Save(frm, "02", "丙")
        Ctl(frm, "dgvInfo").CurrentCell = Ctl(frm, "dgvInfo").Rows(0).Cells(0)
        ' Delete asks for confirmation with a message about deleting; Yes goes ahead.
        Assert.Contains("删除", Answer(Sub() Ctl(frm, "tsbDel").PerformClick(), DialogResult.Yes).Single)
        ' After 01 is deleted, the only row starts 02,丙, and no semicolon means there is no second
        ' row.
        Assert.StartsWith("02,丙", Rows(table))
        Assert.DoesNotContain(";", Rows(table))
        Assert.Equal(1, Ctl(frm, "dgvInfo").Rows.Count)
    End Sub

    <Theory>
    <InlineData("药品单位设置ToolStripMenuItem", "DrugUnit")>
    <InlineData("MnuJX", "DrugForm")>
    <InlineData("药品分类设置ToolStripMenuItem1", "DrugClass")>
    <InlineData("供药单位设置ToolStripMenuItem", "SupplierInfo")>
    <InlineData("销售员设置ToolStripMenuItem", "SalesmanInfo")>
    Public Sub ListRefusesAnEmptyNameAndARepeatedCode(ByVal menuItem As String, ByVal table As String)
        Dim frm As Form = Open(menuItem)
        ' An empty name is refused before anything is written.
        Assert.Contains("不能为空", Answer(Sub() Save(frm, "01", "")).Single)
        Save(frm, "01", "甲")
        Assert.Contains("已存在", Answer(Sub() Save(frm, "01", "乙")).Single)
        ' The first four characters are 0, 1, the comma and 甲: the first save stands, and the
        ' repeat did not replace it.
        Assert.Equal("01,甲", Rows(table).Substring(0, 4))
        Assert.Equal(1, Ctl(frm, "dgvInfo").Rows.Count)
    End Sub

    <Fact>
    Public Sub ARowPickedByItsHeaderIsTheOneEditedAndDeleted()
        Dim frm As Form = Open("供药单位设置ToolStripMenuItem")
        Save(frm, "01", "甲")
        Save(frm, "02", "乙")
        Save(frm, "03", "丙")
        ' A click on the second row's header, as the mouse gives it: down, then up.
        Dim dgv As DataGridView = Ctl(frm, "dgvInfo")
        ' Column −1 is the row header, and row index 1 is the second row, 02.
        Dim r = dgv.GetCellDisplayRectangle(-1, 1, False)
        For Each m As String In {"OnMouseDown", "OnMouseUp"}
            ' OnMouseDown and OnMouseUp are protected, so reflection calls them with a left click
            ' 5 pixels inside the header.
            GetType(DataGridView).GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
        Next
        Ctl(frm, "tsbEdit").PerformClick()
        Assert.Equal("02", Ctl(frm, "txtID").Text)
        ' Answering No keeps the row.
        Answer(Sub() Ctl(frm, "tsbDel").PerformClick(), DialogResult.No)
        Assert.Contains("02,", Rows("SupplierInfo"))
        Answer(Sub() Ctl(frm, "tsbDel").PerformClick(), DialogResult.Yes)
        ' Substring(0, 2) takes each remaining ID.
        Assert.Equal({"01", "03"}, Rows("SupplierInfo").Split(";"c).Select(Function(l) l.Substring(0, 2)))
    End Sub
End Class
