Imports System
Imports System.Drawing.Printing
Partial Public Class FrmReg

#Region " 字段属性和方法 "
    Dim cn As System.Data.OleDb.OleDbConnection
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Exits the whole application, not only this window, when registration is cancelled.
        Application.Exit()
    End Sub

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

End Class
