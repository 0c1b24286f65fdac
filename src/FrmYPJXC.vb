Imports Microsoft.Reporting.WinForms
''' <summary>
''' Report form for purchases, sales and stock between the begin and end dates.
''' </summary>
Public Class FrmYPJXC
    Dim m_objDb As Database
    Dim m_dv1 As System.Data.DataView
    Dim m_dv2 As System.Data.DataView
    Dim m_dv3 As System.Data.DataView
    Dim m_dv4 As System.Data.DataView

    Dim m_dt As DataTable

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
