''' <summary>
''' Setup dialog for the system's data; Cancel only closes the form.
''' </summary>
Public Class FrmCSH

    ''' <summary>
    ''' Replaced by a new Database at each confirmed clear or operator deletion; the form creates
    ''' none at load.
    ''' </summary>
    Dim dbA As Database

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Split on bare commas, so the list holds no spaces; the twelve tables are emptied in the
        ' written order.
        ClearTables("全部业务数据", "Stock,StockMonth,InBill,InBillDetail,BackBill,BackBillDetail,PriceBill,PriceBillDetail,SaleBill,SaleBillDetail,VisitInfo,CareInfo")
    End Sub

    ''' <summary>Empties the tables after a Yes/No question.</summary>
    Private Sub ClearTables(ByVal what As String, ByVal tables As String)
        ' Any answer but Yes leaves before a Database is made, so nothing is deleted.
        If MsgBox("确定要清空" & what & "吗？清空后不能恢复！", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "系统初始化") <> MsgBoxResult.Yes Then Exit Sub
        dbA = New Database
        For Each table As String In tables.Split(","c)
            dbA.RunSQL("DELETE FROM " & table)
        Next
        lblZT.Text = what & "已清空。"
    End Sub

    ''' <summary>Each button of the group carries its tables in its Tag.</summary>
    Private Sub btnYD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYD.Click, btnHY.Click, btnTJ.Click, btnKC.Click, btnRK.Click, btnXS.Click, btnGY.Click
        ' sender is read late-bound: its Text names the group in the prompt and status, and its
        ' Tag has to hold a comma-separated table list like the one btnOK passes.
        ClearTables(sender.Text, sender.Tag)
    End Sub

    Private Sub btnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUser.Click
        If MsgBox("确定要删除除 001 以外的全部操作员吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "系统初始化") <> MsgBoxResult.Yes Then Exit Sub
        dbA = New Database
        ' The ? placeholder takes 001, keeping only the operator whose ID is exactly that value.
        dbA.RunSQL("DELETE FROM sys_User WHERE ID<>?", "001")
        lblZT.Text = btnUser.Text & "已清空。"
    End Sub
End Class
