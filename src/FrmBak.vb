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

End Class
