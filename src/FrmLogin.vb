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
End Class
