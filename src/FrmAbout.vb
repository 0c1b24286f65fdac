''' <summary>
''' The controls shown here are declared in the designer half of this partial class.
''' </summary>
Public NotInheritable Class FrmAbout

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
