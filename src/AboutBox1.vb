Public NotInheritable Class AboutBox1

    ' The name, version and description are the assembly's, set in BidEuchreII.vbproj. OK closes
    ' the box through its DialogResult.
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        LabelDescription.Text = My.Application.Info.Description
    End Sub

End Class
