''' <summary>
''' Help > About: the program's name, version, copyright and description.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "About " & My.Application.Info.Title
        ProductNameLbl.Text = My.Application.Info.ProductName
        VersionLbl.Text = "Version " & My.Application.Info.Version.ToString
        CopyrightLbl.Text = My.Application.Info.Copyright
        DescriptionLbl.Text = My.Application.Info.Description
    End Sub

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        Close()
    End Sub
End Class
