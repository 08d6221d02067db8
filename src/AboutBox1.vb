''' <summary>
''' The About box. FillAbout fills it and Main's About page (same control names) from
''' My.Application.Info; the logo is a blank placeholder.
''' </summary>
Public Class AboutBox1
    Friend Shared Sub FillAbout(ByVal logo As PictureBox, ByVal productName As Label, ByVal version As Label, ByVal copyright As Label, ByVal description As TextBox)
        If logo.Image Is Nothing Then logo.Image = New Bitmap(Math.Max(logo.Width, 1), Math.Max(logo.Height, 1))
        productName.Text = My.Application.Info.ProductName
        version.Text = "Version " & My.Application.Info.Version.ToString
        copyright.Text = My.Application.Info.Copyright
        description.Text = My.Application.Info.Description
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Text = "About " & My.Application.Info.Title
        FillAbout(LogoPictureBox, LabelProductName, LabelVersion, LabelCopyright, TextBoxDescription)
    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OKButton.Click
        Close()
    End Sub
End Class
