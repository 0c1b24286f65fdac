Public Class FrmYPYH
    Dim db As Database
    Dim dv As DataView
    Dim dt As DataTable
    Private strWhere As String

    ''' <summary>
    ''' Closing here goes through the designer's Dispose, which frees its components.
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Close()
    End Sub
End Class
