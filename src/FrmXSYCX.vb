Public Class FrmXSYCX
    Dim DB As New Database
    Dim DV As DataView
    Dim DT As DataTable
    Dim DT1 As DataTable
    Dim DT2 As DataTable
    Dim DT3 As DataTable
    Dim strBegin As String
    Dim strEnd As String

    ''' <summary>
    ''' Runs once, before the first instance of this form is created or any shared member is used.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    ''' <summary>
    ''' Hides the popup list as soon as the mouse leaves it, so it never stays open over the grid.
    ''' </summary>
    Private Sub dgvName_Handle_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        dgvName.Visible = False
    End Sub

    Private Sub btnClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub txtXS_Handle_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        txtXS.Focus()

    End Sub

End Class
