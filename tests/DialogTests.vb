''' <summary>The main window's menus and its dialogs: registration, password, backup, initialisation.</summary>
Public Class DialogTests
    Public Sub New()
        NewDb()
        Database.StrUser = "系统管理员"
        ' User 001 is the one whose password the password test reads and changes.
        Database.StrUserId = "001"
    End Sub

    <Fact>
    Public Sub EveryMenuItemAndButtonOpensItsScreen()
        Dim first As New FrmMain
        Dim names As New List(Of String)
        ' VB exposes WithEvents controls as properties, which is why properties rather than fields
        ' are scanned.
        For Each p In GetType(FrmMain).GetProperties(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            Dim item As Object = p.GetValue(first)
            ' AndAlso binds tighter than OrElse: a menu item counts only with a Tag, a toolbar
            ' button only if it sits in Tools and is not tsbExit, and any Button counts.
            If TypeOf item Is ToolStripMenuItem AndAlso item.Tag IsNot Nothing OrElse first.Tools.Items.IndexOf(TryCast(item, ToolStripButton)) >= 0 AndAlso item IsNot first.tsbExit OrElse TypeOf item Is Button Then names.Add(p.Name)
        Next
        ' A fixed total of 46, so adding or dropping an entry fails here until the count is
        ' changed.
        Assert.Equal(33 + 5 + 8, names.Count)
        ' Each button's text names its screen.
        Dim screens As New Dictionary(Of String, Type) From {{"药品入库", GetType(FrmYPRK)}, {"药品退货", GetType(FrmYPTK)}, {"药品调价", GetType(FrmYPTJ)}, {"入库查询", GetType(FrmRKCX)}, {"待购药品", GetType(FrmDGYP)}, {"效期预警", GetType(FrmXQYJ)}, {"库存查询", GetType(FrmKCCX)}, {"会员管理", GetType(FrmHYGL)}, {"进销存报表", GetType(FrmYPJXC)}}
        For Each name In names
            ' A new main window each time, so its one child is the screen just opened.
            Dim main As New FrmMain
            main.Show()
            Dim item As Object = Ctl(main, name)
            ' item is typed Object, so PerformClick, Tag and Text are late-bound calls.
            item.PerformClick()
            Dim child As Form = main.MdiChildren.Single
            ' A menu item's Tag holds the expected form type; a button is looked up by its text,
            ' and a text missing from screens throws.
            Assert.IsType(If(TypeOf item Is ToolStripMenuItem, item.Tag, screens(item.Text)), child)
        Next
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAWrongCodeAndSavesNothing()
        ' Puts a known value in the stored setting, so the test can check that a refused code
        ' leaves it alone.
        SaveSetting("TelveRenV5", "ypjxc", "注册码", "0")
        Dim frm = CType(Open("软件注册RToolStripMenuItem"), FrmReg)
        ' The machine code shown is 32 characters long.
        Assert.Equal(32, frm.tbComputer.Text.Length)
        For Each box In {frm.mtbA, frm.mtbB, frm.mtbC, frm.mtbD, frm.mtbE}
            box.Text = "ABCDE"
        Next
        Assert.Contains("注册码不正确", Answer(Sub() frm.btnReg.PerformClick()).Single)
        ' A blank last group is refused the same way as a wrong code.
        frm.mtbE.Text = ""
        Assert.Contains("注册码不正确", Answer(Sub() frm.btnReg.PerformClick()).Single)
        Assert.Equal("0", GetSetting("TelveRenV5", "ypjxc", "注册码", "0"))
        Assert.Equal(0, New Database().RunSelectSQL("SELECT nr FROM sys_System").Count)
    End Sub

    <Fact>
    Public Sub PasswordChangesOnlyWithTheRightOldPasswordAndAMatchingRepeat()
        Dim frm = CType(Open("修改个人密码CToolStripMenuItem"), FrmChangPwd)
        Assert.Equal("系统管理员", frm.lblName.Text)
        ' The user's stored password is empty, so x is a wrong old password.
        frm.txtYMM.Text = "x"
        frm.txtNewPW.Text = "abc"
        frm.txtPWRE.Text = "abc"
        Assert.Contains("原密码不正确", Answer(Sub() frm.btnSave.PerformClick()).Single)
        ' Right old password this time, but the repeat differs from the new one.
        frm.txtYMM.Text = ""
        frm.txtPWRE.Text = "abd"
        Assert.Contains("不一致", Answer(Sub() frm.btnSave.PerformClick()).Single)
        Assert.Equal("", New Database().RunSelectSQL("SELECT Pwd FROM sys_User WHERE ID='001'")(0)(0))
        frm.txtPWRE.Text = "abc"
        Assert.Contains("成功", Answer(Sub() frm.btnSave.PerformClick()).Single)
        Assert.Equal("abc", New Database().RunSelectSQL("SELECT Pwd FROM sys_User WHERE ID='001'")(0)(0))
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseIntoTheChosenFolder()
        ' A read first, so the data file has been opened, and if new created, before it is backed
        ' up and compared.
        Call New Database().RunSelectSQL("SELECT ID FROM sys_User")
        Dim frm = CType(Open("备份数据库ToolStripMenuItem"), FrmBak)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        frm.tbPath.Text = folder
        ' The chosen folder does not exist yet, so the backup is refused with a message about the
        ' backup folder.
        Assert.Contains("备份文件夹", Answer(Sub() frm.btnBakup.PerformClick()).Single)
        IO.Directory.CreateDirectory(folder)
        ' No Answer here: a successful backup reports through lblZT rather than a message box.
        frm.btnBakup.PerformClick()
        Dim file As String = IO.Directory.GetFiles(folder).Single
        Assert.Contains(file, frm.lblZT.Text)
        ' The copy is byte for byte the database file that DataSource names.
        Assert.Equal(IO.File.ReadAllBytes(New Database().Connection.DataSource), IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Public Sub InitialisationEmptiesWhatItsButtonNamesAfterYes()
        Dim db As New Database
        db.RunSQL("INSERT INTO SupplierInfo (ID, Name) VALUES ('1', '甲')")
        db.RunSQL("INSERT INTO DrugInfo (ID, Name) VALUES ('1', '乙')")
        Dim frm = CType(Open("系统初始化ToolStripMenuItem"), FrmCSH)
        ' No leaves the suppliers alone; Yes empties SupplierInfo and nothing else, so DrugInfo
        ' keeps its row.
        Answer(Sub() frm.btnGY.PerformClick(), DialogResult.No)
        Assert.Equal(1, db.RunSelectSQL("SELECT ID FROM SupplierInfo").Count)
        Answer(Sub() frm.btnGY.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, db.RunSelectSQL("SELECT ID FROM SupplierInfo").Count)
        Assert.Equal(1, db.RunSelectSQL("SELECT ID FROM DrugInfo").Count)
    End Sub
End Class
