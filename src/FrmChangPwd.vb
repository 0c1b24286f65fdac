Imports System.Data.OleDb
Public Class FrmChangPwd

    Dim db As Database


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
