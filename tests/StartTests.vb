''' <summary>The start: data layer, login and the trial count.</summary>
Public Class StartTests
    ''' <summary>
    ''' Each test gets a new database file; the test below checks it is built from the schema on
    ''' first use.
    ''' </summary>
    Public Sub New()
        NewDb()
    End Sub

    <Fact>
    Public Sub DataLayerCreatesTheDatabaseFromTheSchemaAndQueriesIt()
        Dim db As New Database
        Dim dv As DataView = db.RunSelectSQL("SELECT ID, Name, Pwd FROM sys_User")
        ' The fresh schema holds exactly one user, ID 001.
        Assert.Equal(1, dv.Count)
        Assert.Equal("001", dv(0)("ID"))
        Assert.True(db.isRepeat("SELECT ID FROM sys_User WHERE ID=?", "001"))
        Assert.False(db.isRepeat("SELECT ID FROM sys_User WHERE ID=?", "002"))
    End Sub

    <Fact>
    Public Sub RightPasswordLogsIn()
        ' FirstDate starts the trial count; set to today, the trial cannot block the login.
        SaveSetting("TelveRenV5", "ypjxc", "FirstDate", Today.ToString("yyyy-MM-dd"))
        Dim frm As New FrmLogin
        frm.Show()
        frm.txtPwd.Text = ""
        ' User 001 logs in with an empty password, raising no box, and their ID is saved as the
        ' current user.
        Assert.Empty(Answer(Sub() frm.btnLogin.PerformClick()))
        Assert.True(frm.bResult)
        Assert.Equal("001", GetSetting("TelveRenV5", "ypjxc", "UserID", ""))
    End Sub

    <Fact>
    Public Sub ThirdWrongPasswordClosesTheLogin()
        SaveSetting("TelveRenV5", "ypjxc", "FirstDate", Today.ToString("yyyy-MM-dd"))
        Dim frm As New FrmLogin
        frm.Show()
        frm.txtPwd.Text = "wrong"
        For i As Integer = 1 To 3
            Assert.Contains("密码错误", Answer(Sub() frm.btnLogin.PerformClick()).Single)
            ' Each wrong try shows one box; the form stays open after the first two and is
            ' disposed on the third.
            Assert.Equal(i = 3, frm.IsDisposed)
        Next
        Assert.False(frm.bResult)
    End Sub

    <Fact>
    Public Sub TrialCountsThirtyDaysFromTheFirstStartThenRefusesTheLogin()
        ' Ten days into the trial leaves 30 − 10 = 20 days.
        SaveSetting("TelveRenV5", "ypjxc", "FirstDate", Today.AddDays(-10).ToString("yyyy-MM-dd"))
        Dim frm As New FrmLogin
        frm.Show()
        Assert.Equal(20, FrmLogin.RemainDay)
        Assert.Contains("20", frm.lblTry.Text)
        frm.Close()

        SaveSetting("TelveRenV5", "ypjxc", "FirstDate", Today.AddDays(-31).ToString("yyyy-MM-dd"))
        frm = New FrmLogin
        frm.Show()
        ' Thirty-one days gives 0, not −1.
        Assert.Equal(0, FrmLogin.RemainDay)
        ' Past the end, the login button shows the message, then the registration form, and closes
        ' the login.
        Dim boxes = Answer(Sub() frm.btnLogin.PerformClick())
        Assert.Contains("试用期已满", boxes(0))
        Assert.Equal(2, boxes.Count) ' the message, then the registration form
        Assert.True(frm.IsDisposed)
        Assert.False(frm.bResult)
    End Sub
End Class
