' Calls ZalbeRa.Startup once, from the shared constructor, before FrmStart is first used.
Partial Public Class FrmStart

    Shared Sub New()
        ZalbeRa.Startup()
    End Sub

End Class
