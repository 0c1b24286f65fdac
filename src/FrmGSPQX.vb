Imports System.Data.OleDb
Public Class FrmGSPQX
    Private m_DB As Database
    Private m_dvInfo As DataView
    Private m_DT As DataTable
    Private ls_SQL As String

    ''' <summary>
    ''' No Handles clause, so this runs only when attached through AddHandler.
    ''' </summary>
    Private Sub FrmGSPQX_Close(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
