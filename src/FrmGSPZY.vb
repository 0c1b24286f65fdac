Imports System.Data.SqlClient
Public Class FrmGSPZY
    Dim db As Database
    Dim dv As DataView
    Dim dt As System.Data.DataTable
    Dim str1 As String

    ''' <summary>
    ''' Runs once, before the first FrmGSPZY instance is created.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
