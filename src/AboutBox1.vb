''' <summary>
''' Fills the about window from the assembly's product information when it loads, and closes it on
''' OK.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The product name, version, copyright and company come from the assembly information.
        Me.Text = "About " & My.Application.Info.ProductName
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
