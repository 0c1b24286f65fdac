Imports System
Imports System.Drawing.Printing
Partial Public Class FrmReg

#Region " 字段属性和方法 "
    Dim cn As System.Data.OleDb.OleDbConnection
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Exits the whole application, not only this window, when registration is cancelled.
        Application.Exit()
    End Sub

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbComputer.Text = New Database().MD5Str(Database.StrKey).ToUpper
        tbName.Text = Database.strDW
    End Sub

    ''' <summary>
    ''' Checks the typed code against the one Main's check computes for the company name; only a
    ''' right code is saved where Main reads it, and counts from the next start.
    ''' </summary>
    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        Dim strCode As String = (mtbA.Text & mtbB.Text & mtbC.Text & mtbD.Text & mtbE.Text).ToUpper
        If strCode.Length <> 25 OrElse strCode <> Database.RegCode(tbName.Text) Then
            MsgBox("注册码不正确，请核对后重新输入！", MsgBoxStyle.Exclamation, "注册")
            Exit Sub
        End If
        SaveSetting("TelveRenV5", "ypjxc", "注册码", strCode)
        SaveSetting("TelveRenV5", "ypjxc", "机器码", tbComputer.Text)
        Dim db As New Database
        db.RunSQL("DELETE FROM sys_System WHERE xm='dw'")
        db.RunSQL("INSERT INTO sys_System (xm, nr) VALUES ('dw', ?)", tbName.Text)
        MsgBox("注册成功，重新启动程序后生效。", MsgBoxStyle.Information, "注册")
        Me.Close()
    End Sub
End Class
