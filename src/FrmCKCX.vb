Imports System.Data.OleDb

Public Class FrmCKCX
    Dim db As Database
    Dim ds As DataView
    Dim dt As DataTable
    Dim Wheresql1 As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Me.Close()
    End Sub
End Class
