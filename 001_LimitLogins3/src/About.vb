''' <summary>
''' Help > About: the program's name, version, copyright and description.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents ProductNameLbl As System.Windows.Forms.Label
    Friend WithEvents VersionLbl As System.Windows.Forms.Label
    Friend WithEvents CopyrightLbl As System.Windows.Forms.Label
    Friend WithEvents DescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents OKBtn As System.Windows.Forms.Button

    Public Sub New()
        Me.ProductNameLbl = New System.Windows.Forms.Label
        Me.VersionLbl = New System.Windows.Forms.Label
        Me.CopyrightLbl = New System.Windows.Forms.Label
        Me.DescriptionLbl = New System.Windows.Forms.Label
        Me.OKBtn = New System.Windows.Forms.Button
        Me.ProductNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ProductNameLbl.SetBounds(12, 12, 360, 24)
        Me.VersionLbl.SetBounds(12, 44, 360, 20)
        Me.CopyrightLbl.SetBounds(12, 68, 360, 20)
        Me.DescriptionLbl.SetBounds(12, 92, 360, 40)
        Me.OKBtn.SetBounds(290, 140, 82, 28)
        Me.OKBtn.Text = "&OK"
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ProductNameLbl, Me.VersionLbl, Me.CopyrightLbl, Me.DescriptionLbl, Me.OKBtn})
        Me.AcceptButton = Me.OKBtn
        Me.ClientSize = New System.Drawing.Size(384, 180)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
    End Sub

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
