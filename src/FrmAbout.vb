''' <summary>
''' The controls shown here are declared in the designer half of this partial class.
''' </summary>
Public NotInheritable Class FrmAbout

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "关于 " & .Title
            LabelProductName.Text = .Title
            LabelVersion.Text = "版本 " & .Version.ToString
            LabelCopyright.Text = .Copyright
            LabelCompanyName.Text = .CompanyName
            TextBoxDescription.Text = .Description
        End With
    End Sub
End Class
