Imports System.Data.OleDb

''' <summary>
''' The folder picker, path box and buttons are declared in the designer half of this class.
''' </summary>
Public Class FrmBak

    Dim db As Database
    Dim dv As DataView
    Dim cn As OleDbConnection

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ' The path box changes only when the dialog is confirmed, so cancelling keeps any path
        ' already typed or picked.
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then tbPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btnBakup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBakup.Click
        ' A blank or whitespace-only path is rejected before Exists is checked; Exists then
        ' receives the untrimmed text.
        If tbPath.Text.Trim = "" OrElse Not IO.Directory.Exists(tbPath.Text) Then
            MsgBox("请选择一个存在的备份文件夹！", MsgBoxStyle.Exclamation, "提示")
            Exit Sub
        End If
        ' A new Database is created on each click and replaces the one held in the field.
        db = New Database
        ' The status label shows the value Backup returns, after a fixed prefix.
        lblZT.Text = "已备份到：" & db.Backup(tbPath.Text)
    End Sub
End Class
