''' <summary>Members FrmHYGL, follow-ups FrmHYHF and member queries FrmHYCX.</summary>
Public Class MemberTests
    Public Sub New()
        NewDb()
        Database.StrUser = "系统管理员"
    End Sub

    ''' <summary>
    ''' Fills the card number, name and pinyin, then saves, discarding whatever messages the save
    ''' raises.
    ''' </summary>
    Private Shared Sub AddMember(ByVal frm As FrmHYGL, ByVal kh As String, ByVal name As String)
        frm.tsbNew.PerformClick()
        frm.txtKH.Text = kh
        frm.txtName.Text = name
        frm.txtPY.Text = "PY" & kh
        Answer(Sub() frm.btnSave.PerformClick())
    End Sub

    <Fact>
    Public Sub MembersAreAddedEditedDeletedAndExported()
        Dim frm = CType(Open("会员管理ToolStripMenuItem"), FrmHYGL)
        ' An empty card number is refused with a message naming the card field.
        Assert.Contains("会员卡号", Answer(Sub() AddMember(frm, "", "无卡")).Single)
        frm.tsbNew.PerformClick()
        frm.txtKH.Text = "1009"
        frm.txtName.Text = "赵六"
        ' A non-numeric age is refused, so 1009 is never stored.
        frm.txtAge.Text = "三十"
        Assert.Contains("数字", Answer(Sub() frm.btnSave.PerformClick()).Single)
        AddMember(frm, "1001", "张三")
        AddMember(frm, "1002", "李四")
        ' Row 1 is 李四; Edit loads that row, and the save changes only its phone number.
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(1).Cells(0)
        frm.tsbEdit.PerformClick()
        Assert.Equal("李四", frm.txtName.Text)
        frm.txtTel.Text = "13800000000"
        Answer(Sub() frm.btnSave.PerformClick())
        ' New after a selected row adds, and leaves the selected member as it is.
        AddMember(frm, "1003", "王五")
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
        ' Row 0 is 张三, so 李四 and 王五 remain.
        Answer(Sub() frm.tsbDel.PerformClick(), DialogResult.Yes)

        ' Reopening reads the members back from the database, which shows that the edit and the
        ' delete were stored.
        frm = CType(Open("会员管理ToolStripMenuItem"), FrmHYGL)
        Assert.Equal({"1002", "1003"}, frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
        ' Column 5 holds the phone number.
        Assert.Equal("13800000000", frm.dgvInfo.Rows(0).Cells(5).Value)
        ' The save dialog opens in the current folder: a new one, so no file is there to overwrite.
        Environment.CurrentDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)).FullName
        ' The last message ends with the file path after the full-width colon, and the next line
        ' splits it out.
        Dim boxes = Answer(Sub() frm.tsbOut.PerformClick())
        Dim csv() As String = IO.File.ReadAllLines(boxes.Last.Split("：").Last)
        Assert.StartsWith("""会员卡号"",""姓名""", csv(0))
        ' A quoted header line plus one line per member: 1 + 2 = 3.
        Assert.Equal(3, csv.Length)
        Assert.Contains("""李四""", csv(1))
        ' Each delete removes the selected member; once none is left, what is typed in is added.
        For i As Integer = 1 To 2
            frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
            Answer(Sub() frm.tsbDel.PerformClick(), DialogResult.Yes)
        Next
        frm.txtKH.Text = "1004"
        frm.txtName.Text = "赵六"
        Answer(Sub() frm.btnSave.PerformClick())
        Assert.Equal("1004", New Database().RunSelectSQL("SELECT Kh FROM CustomerInfo").Table.Rows.Cast(Of DataRow).Single()(0))
        ' The new member appears in the grid as well as in the table.
        Assert.Equal("1004", frm.dgvInfo.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value)
    End Sub

    <Fact>
    Public Sub AnEditedMemberShowsAtOnceAndTheNextEditKeepsIt()
        Dim frm = CType(Open("会员管理ToolStripMenuItem"), FrmHYGL)
        AddMember(frm, "1001", "张三")
        AddMember(frm, "1002", "李四")
        ' Moving to row 1 and back to row 0 loads 张三 into the fields without Edit, so the save
        ' that follows updates that member.
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(1).Cells(0)
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
        frm.txtName.Text = "张三丰"
        frm.txtTel.Text = "13800000000"
        Answer(Sub() frm.btnSave.PerformClick())
        ' The grid shows the new name right after the save, without a reload.
        Assert.Equal("张三丰", frm.dgvInfo.Rows(0).Cells(1).Value)
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(1).Cells(0)
        ' Selecting the row again reloads the fields, and the phone number just saved is there.
        frm.dgvInfo.CurrentCell = frm.dgvInfo.Rows(0).Cells(0)
        Assert.Equal("13800000000", frm.txtTel.Text)
        frm.txtJF.Text = "50"
        Answer(Sub() frm.btnSave.PerformClick())
        ' The second save kept both earlier changes and added the points.
        Assert.Equal("张三丰,13800000000,50", String.Join(",", New Database().RunSelectSQL("SELECT Name, Tel, Jf FROM CustomerInfo WHERE Kh = '1001'").Table.Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub FollowUpIsDueFromJoiningAndAgainOnItsNextDate()
        Dim db As New Database
        db.RunSQL("INSERT INTO CustomerInfo (ID, Kh, Name) VALUES ('a', '1001', '张三')")
        Dim frm = CType(Open("MnuHYHF"), FrmHYHF)
        ' A member with no follow-up yet is due from joining, so shows up today.
        Assert.Equal(1, frm.dgvInfo.Rows.Count)
        frm.dtpNext.Value = Today.AddDays(10)
        ' Setting the next date 10 days ahead and confirming takes the member off today's list.
        frm.btnOK.PerformClick()
        Assert.Equal(0, frm.dgvInfo.Rows.Count)
        frm.dtpDate.Value = Today.AddDays(10)
        frm.btnFind.PerformClick()
        ' On that date the member is due again, and dgvMX lists the one follow-up already made.
        Assert.Equal(1, frm.dgvInfo.Rows.Count)
        Assert.Equal(1, frm.dgvMX.Rows.Count)
        frm.TabControl1.SelectedIndex = 1
        ' The second tab lists the follow-up records: one.
        frm.btnFind2.PerformClick()
        Assert.Equal(1, frm.dgvHF.Rows.Count)
        frm.TabControl1.SelectedIndex = 0
        ' After btnEnd, the member is not listed as due a year later.
        frm.btnEnd.PerformClick()
        frm.dtpDate.Value = Today.AddYears(1)
        frm.btnFind.PerformClick()
        Assert.Equal(0, frm.dgvInfo.Rows.Count)
    End Sub

    <Fact>
    Public Sub MemberPurchasesAreFoundForADateRange()
        Dim db As New Database
        db.RunSQL("INSERT INTO CustomerInfo (ID, Kh, Name, PY) VALUES ('a', '1001', '张三', 'ZS'), ('b', '2001', '李四', 'LS')")
        db.RunSQL("INSERT INTO DrugInfo (ID, Name) VALUES ('001', '布洛芬片')")
        db.RunSQL("INSERT INTO SaleBill (DJH, RQ, HYKH) VALUES ('S1', '2026-03-05 10:00:00', '1001'), ('S2', '2026-04-05', '1001'), ('S3', '2026-03-06', '2001')")
        db.RunSQL("INSERT INTO SaleBillDetail (DJH, YPID, SL, SJ) VALUES ('S1', '001', 2, 8), ('S2', '001', 1, 8), ('S3', '001', 5, 8)")
        Dim frm = CType(Open("按会员查询ToolStripMenuItem"), FrmHYCX)
        ' z matches the pinyin ZS but not LS, so the pop-up shows one member.
        frm.txtHY.Text = "z"
        Assert.True(frm.dgvName.Visible)
        Assert.Equal(1, frm.dgvName.Rows.Count)
        DoubleClick(frm.dgvName, 0)
        Assert.Equal("1001", frm.txtHY.Text)
        frm.dtpBegin1.Value = #3/1/2026#
        frm.dtpEnd1.Value = #3/31/2026#
        frm.btnFind1.PerformClick()
        ' In March, card 1001 has only S1, since S2 falls in April: 2 × 8 = 16.
        Assert.Equal(1, frm.dgvInfo1.Rows.Count)
        Assert.Equal(16.0, CDbl(frm.dgvInfo1.Rows(0).Cells("JE").Value))
        frm.dtpBegin2.Value = #3/1/2026#
        frm.dtpEnd2.Value = #3/31/2026#
        frm.TabControl1.SelectedIndex = 1
        frm.btnFind2.PerformClick()
        ' The tab covering all members totals each March bill: S1 is 2 × 8 = 16 and S3 is 5 × 8 =
        ' 40, in that order.
        Assert.Equal({16.0, 40.0}, frm.dgvInfo2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDbl(r.Cells("JE").Value)))
        frm.TabControl1.SelectedIndex = 3
        frm.txtKH.Text = "2"
        frm.btnFind.PerformClick()
        ' The card search matches part of a number: only 2001 contains 2, so the count shows 1.
        Assert.Contains("1", frm.lblNum.Text)
    End Sub
End Class
