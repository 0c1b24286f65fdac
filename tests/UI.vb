''' <summary>What every test needs: a fresh database and answers to the program's modal boxes.</summary>
Module UI
    Private ReadOnly settings As String = IO.Path.Combine(IO.Path.GetTempPath(), "part-tests-settings")

    ''' <summary>Points the program at a new database file and at settings of the tests' own.</summary>
    Public Sub NewDb()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", settings)
        Database.sConn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString & ".mdb")
    End Sub

    ''' <summary>
    ''' Runs the action and answers each modal box it opens (message boxes, dialogs) with the
    ''' result given; returns the boxes' captions and texts in the order they came.
    ''' </summary>
    Public Function Answer(ByVal action As Action, Optional ByVal result As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.Modal AndAlso Not before.Contains(f) Then
                                       Dim msg = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       seen.Add(f.Text & ": " & If(msg Is Nothing, "", msg.GetValue(f)))
                                       f.DialogResult = result
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return seen
    End Function
End Module
