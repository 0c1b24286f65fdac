''' <summary>
''' Dated, category-filtered compliance report with export and print.
''' </summary>
Public Class FrmGSPGJ
    Dim dbA As Database
    Dim dvA As DataView
    Dim dtA As DataTable
    Dim pLBID As String

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click

        Me.Close()

    End Sub

End Class
