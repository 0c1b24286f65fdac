Imports System.Data.OleDb

Public Class FrmLogin
    '用来标识是否通过认证的
    Public bResult As Boolean
    Public Shared RemainDay As Long
    Dim DB As New Database
    Dim view As DataView
    Dim strKL As String
    Dim intCount As Integer

    ''' <summary>
    ''' Runs once, before FrmLogin is created or RemainDay is first read.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDW.Text = Database.strDW
        ' The combo box is bound to this same view, so its SelectedIndex later picks the matching
        ' row to read the password from.
        view = DB.RunSelectSQL("SELECT ID, Name, Pwd FROM sys_User ORDER BY ID")
        cboName.DisplayMember = "Name"
        cboName.ValueMember = "ID"
        cboName.DataSource = view
        ' GetSetting and SaveSetting keep values in the current user's Visual Basic settings
        ' store, so the last user to log in is preselected next time.
        cboName.SelectedValue = GetSetting("TelveRenV5", "ypjxc", "UserID", "001")
        ' Unregistered, the program is a 30-day trial counted from the first start.
        If Not Database.blnReg Then
            Dim strFirst As String = GetSetting("TelveRenV5", "ypjxc", "FirstDate", "")
            If strFirst = "" Then
                strFirst = Today.ToString("yyyy-MM-dd")
                SaveSetting("TelveRenV5", "ypjxc", "FirstDate", strFirst)
            End If
            ' Days since the first start are taken from 30 and clamped at zero; for example, 12
            ' days gives 18, while 40 days gives 0 rather than -10.
            RemainDay = Math.Max(0, 30 - DateDiff(DateInterval.Day, CDate(strFirst), Today))
            lblTry.Text = "试用版：还可以试用 " & RemainDay & " 天"
        End If
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' RemainDay is only set in Load when the copy is unregistered, so registered copies pass
        ' this check.
        If Not Database.blnReg AndAlso RemainDay <= 0 Then
            MsgBox("试用期已满，请注册后使用！", MsgBoxStyle.Exclamation, "提示")
            Dim frm As New FrmReg
            ' The registration screen opens once this dialog has ended, so the start ends with it.
            AddHandler FormClosed, Sub() frm.ShowDialog()
            Me.Close()
            Exit Sub
        End If
        strKL = view(cboName.SelectedIndex)("Pwd").ToString
        If txtPwd.Text = strKL Then
            bResult = True
            SaveSetting("TelveRenV5", "ypjxc", "UserID", cboName.SelectedValue)
            Me.Close()
        Else
            ' intCount lives as long as the form, so failures add up across clicks; the third
            ' wrong password closes the form with bResult left False.
            intCount += 1
            MsgBox("密码错误，请重新输入！", MsgBoxStyle.Exclamation, "提示")
            txtPwd.Focus()
            If intCount >= 3 Then
                bResult = False
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
