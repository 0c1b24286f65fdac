Imports System.Data.OleDb
Public Class FrmChangPwd

    Dim db As Database


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmChangPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New Database
        ' The shared StrUser is only shown here; the queries below use StrUserId.
        lblName.Text = Database.StrUser
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The old password is checked first, then the match of the two new entries, and the update
        ' runs only when both pass.
        If Not db.isRepeat("SELECT ID FROM sys_User WHERE ID=? AND Pwd=?", Database.StrUserId, txtYMM.Text) Then
            MsgBox("原密码不正确！", MsgBoxStyle.Exclamation, "提示")
            txtYMM.Focus()
        ElseIf txtNewPW.Text <> txtPWRE.Text Then
            MsgBox("两次输入的新密码不一致，请重新确认！", MsgBoxStyle.Exclamation, "提示")
            txtPWRE.Focus()
        Else
            ' The new password comes first and the ID second, following the order of the ? marks.
            db.RunSQL("UPDATE sys_User SET Pwd=? WHERE ID=?", txtNewPW.Text, Database.StrUserId)
            MsgBox("密码修改成功！", MsgBoxStyle.Information, "提示")
            Me.Close()
        End If
    End Sub
End Class
