Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Partial Public Class FrmRKCX
#Region " 字段属性和方法 "
    '数据源
    Dim MyDB As Database
    Dim dv As DataView
    '入库基础数据
    Dim dt As DataTable
    Dim DtState As String
#End Region

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Runs once per type, before the first instance of this form is created.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

End Class
