''' <summary>
''' Setup dialog for the system's data; Cancel only closes the form.
''' </summary>
Public Class FrmCSH

    Dim dbA As Database

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
