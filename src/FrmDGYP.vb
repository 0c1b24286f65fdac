''' <summary>
''' Grid of drugs to order, with export and print buttons.
''' </summary>
Public Class FrmDGYP
    Dim dbA As Database
    Dim dvA As DataView
    Dim dvA2 As DataView
    Dim dtA As DataTable

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click

        Me.Close()

    End Sub

End Class
