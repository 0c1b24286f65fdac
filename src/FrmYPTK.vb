Imports System.IO
Imports System.Data.OleDb

Partial Class FrmYPTK

    Dim dtInfo As System.Data.DataTable
    Dim db As Database
    Dim dvInfo As System.Data.DataView
    Dim conn As OleDb.OleDbConnection
    Dim dvYP As System.Data.DataView
    Dim strSql As [String]
    Dim strKey As [String]
    Dim m_currentPageIndex As Int32
    Dim m_streams As IList(Of System.IO.Stream)

    ''' <summary>
    ''' Runs once per application, before the first FrmYPTK is created or any shared member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()
    End Sub
End Class
