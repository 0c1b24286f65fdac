Public Class FrmHYCX
    Dim Database As Database
    Dim ViewCG As DataView
    Dim dtCG As DataTable
    Dim dtCGK As DataTable
    Dim dtKH As DataTable
    Dim dtHY As DataTable

    Dim StrMCPYM As String
    Dim StrCodePYM As String

    ''' <summary>
    ''' Shared constructor: runs once per application domain, before the first FrmHYCX is created or
    ''' any shared member is touched.
    ''' </summary>
    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

    ''' <summary>
    ''' Once focus moves off the name grid, it stays hidden until other code shows it again.
    ''' </summary>
    Private Sub dgvName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvName.Leave
        dgvName.Visible = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
