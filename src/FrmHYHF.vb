''' <summary>
''' dvCx serves one-day follow-up lookups; dvRq serves one member's visits over a date range.
''' </summary>
Public Class FrmHYHF
    Dim db As Database
    Dim dvCx As DataView  '用来查询某一天的会员回访的
    Dim dvRq As DataView  '查询某一个会员在一段时间范围内的 回访情况
    Dim dtHYInfo As DataTable '会员信息表

    Dim dtCx As DataTable '会员查询得到的回访信息
    Dim dtMX As DataTable '回访的明细信息
    Dim ID As String  '回访的主键

    Dim BeginDate As Date
    Dim EndDate As Date

    Shared Sub New()
        PriveRexSoft.Startup()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The second tab's close button closes the whole form.
    ''' </summary>
    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub


End Class
