Imports System.Data.SqlClient
Public Class FrmGSPYS
    Dim db As Database
    Dim dv As DataView
    Dim dt1 As System.Data.DataTable
    Dim dt2 As System.Data.DataTable
    Dim str1 As String
    Dim str2 As String

    ''' <summary>
    ''' Shared constructor: Startup runs once, before the first FrmGSPYS is created.
    ''' </summary>
    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
