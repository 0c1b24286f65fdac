<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What every test needs: a fresh database and answers to the program's modal boxes.</summary>
Module UI
    ''' <summary>Closes the screens of the test before; points the program at a new database file (its settings are the tests' own: test.runsettings).</summary>
    Public Sub NewDb()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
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
                                       ' A file dialog takes its answer from its own accept button.
                                       If result = DialogResult.OK AndAlso f.AcceptButton IsNot Nothing Then f.AcceptButton.PerformClick() Else f.DialogResult = result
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

    ''' <summary>Clicks a menu item of a new main window and returns the screen it opened.</summary>
    Public Function Open(ByVal menuItem As String) As Form
        Dim main As New FrmMain
        main.Show()
        Ctl(main, menuItem).PerformClick()
        Return main.MdiChildren.Last
    End Function

    ''' <summary>A control of a screen by its name: the controls are Friend, out of late binding's reach.</summary>
    Public Function Ctl(ByVal frm As Form, ByVal name As String) As Object
        Return frm.GetType.GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)
    End Function

    ''' <summary>Presses a key in a control, as the keyboard would.</summary>
    Public Sub Press(ByVal ctl As Control, ByVal key As Keys)
        ctl.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Double-clicks a row of a grid.</summary>
    Public Sub DoubleClick(ByVal dgv As DataGridView, ByVal row As Integer)
        dgv.CurrentCell = dgv.Rows(row).Cells(0)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(0, row)})
    End Sub
End Module
