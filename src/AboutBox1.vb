Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The texts come from the assembly's information (the project file's Product, Version,
        ' Copyright and Description).
        Me.Text = My.Application.Info.ProductName & " のバージョン情報"
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Close()
    End Sub
End Class
