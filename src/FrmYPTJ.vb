Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Reporting.WinForms

Partial Public Class FrmYPTJ
    Dim db As Database
    Dim Cn As OleDbConnection
    Dim dt As DataTable
    Dim Selected As String
    Dim OrderBy As String
    Dim dv As DataView
    Dim sdv As DataView
    Dim dvA As DataView
    Dim FindRowNum As Integer = 0
    Dim PageLists As IList(Of IO.Stream)   '定义流列表

    ''' <summary>
    ''' Runs once for the whole class, before the first FrmYPTJ instance is created or any shared
    ''' member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub FrmYPTJ_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
