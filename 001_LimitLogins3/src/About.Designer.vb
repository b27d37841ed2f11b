<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProductNameLbl = New System.Windows.Forms.Label
        Me.VersionLbl = New System.Windows.Forms.Label
        Me.CopyrightLbl = New System.Windows.Forms.Label
        Me.DescriptionLbl = New System.Windows.Forms.Label
        Me.OKBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ProductNameLbl
        '
        Me.ProductNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ProductNameLbl.Location = New System.Drawing.Point(12, 12)
        Me.ProductNameLbl.Name = "ProductNameLbl"
        Me.ProductNameLbl.Size = New System.Drawing.Size(360, 24)
        Me.ProductNameLbl.TabIndex = 0
        '
        'VersionLbl
        '
        Me.VersionLbl.Location = New System.Drawing.Point(12, 44)
        Me.VersionLbl.Name = "VersionLbl"
        Me.VersionLbl.Size = New System.Drawing.Size(360, 20)
        Me.VersionLbl.TabIndex = 1
        '
        'CopyrightLbl
        '
        Me.CopyrightLbl.Location = New System.Drawing.Point(12, 68)
        Me.CopyrightLbl.Name = "CopyrightLbl"
        Me.CopyrightLbl.Size = New System.Drawing.Size(360, 20)
        Me.CopyrightLbl.TabIndex = 2
        '
        'DescriptionLbl
        '
        Me.DescriptionLbl.Location = New System.Drawing.Point(12, 92)
        Me.DescriptionLbl.Name = "DescriptionLbl"
        Me.DescriptionLbl.Size = New System.Drawing.Size(360, 40)
        Me.DescriptionLbl.TabIndex = 3
        '
        'OKBtn
        '
        Me.OKBtn.Location = New System.Drawing.Point(290, 140)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(82, 28)
        Me.OKBtn.TabIndex = 4
        Me.OKBtn.Text = "&OK"
        '
        'About
        '
        Me.AcceptButton = Me.OKBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 180)
        Me.Controls.Add(Me.ProductNameLbl)
        Me.Controls.Add(Me.VersionLbl)
        Me.Controls.Add(Me.CopyrightLbl)
        Me.Controls.Add(Me.DescriptionLbl)
        Me.Controls.Add(Me.OKBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProductNameLbl As System.Windows.Forms.Label
    Friend WithEvents VersionLbl As System.Windows.Forms.Label
    Friend WithEvents CopyrightLbl As System.Windows.Forms.Label
    Friend WithEvents DescriptionLbl As System.Windows.Forms.Label
    Friend WithEvents OKBtn As System.Windows.Forms.Button
End Class
