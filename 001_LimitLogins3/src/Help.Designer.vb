<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Help))
        Me.HelpCombo = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.HelpRichText = New System.Windows.Forms.RichTextBox
        Me.HelpTitleLbl = New System.Windows.Forms.Label
        Me.SaveBtn = New System.Windows.Forms.Button
        Me.TempSaveName = New System.Windows.Forms.TextBox
        Me.YourOwnLbl = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpCombo
        '
        Me.HelpCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HelpCombo.FormattingEnabled = True
        Me.HelpCombo.Location = New System.Drawing.Point(94, 31)
        Me.HelpCombo.Name = "HelpCombo"
        Me.HelpCombo.Size = New System.Drawing.Size(384, 21)
        Me.HelpCombo.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Symbol_Help2
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(113, 91)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'HelpRichText
        '
        Me.HelpRichText.Location = New System.Drawing.Point(12, 95)
        Me.HelpRichText.Name = "HelpRichText"
        Me.HelpRichText.Size = New System.Drawing.Size(466, 253)
        Me.HelpRichText.TabIndex = 4
        Me.HelpRichText.Text = ""
        '
        'HelpTitleLbl
        '
        Me.HelpTitleLbl.AutoSize = True
        Me.HelpTitleLbl.BackColor = System.Drawing.Color.Transparent
        Me.HelpTitleLbl.Location = New System.Drawing.Point(91, 15)
        Me.HelpTitleLbl.Name = "HelpTitleLbl"
        Me.HelpTitleLbl.Size = New System.Drawing.Size(59, 13)
        Me.HelpTitleLbl.TabIndex = 3
        Me.HelpTitleLbl.Text = "Help Topic"
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(358, 63)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(120, 26)
        Me.SaveBtn.TabIndex = 3
        Me.SaveBtn.Text = "&Save"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'TempSaveName
        '
        Me.TempSaveName.Location = New System.Drawing.Point(132, 67)
        Me.TempSaveName.Name = "TempSaveName"
        Me.TempSaveName.Size = New System.Drawing.Size(220, 20)
        Me.TempSaveName.TabIndex = 2
        '
        'YourOwnLbl
        '
        Me.YourOwnLbl.AutoSize = True
        Me.YourOwnLbl.BackColor = System.Drawing.Color.Transparent
        Me.YourOwnLbl.Location = New System.Drawing.Point(91, 70)
        Me.YourOwnLbl.Name = "YourOwnLbl"
        Me.YourOwnLbl.Size = New System.Drawing.Size(35, 13)
        Me.YourOwnLbl.TabIndex = 5
        Me.YourOwnLbl.Text = "Notes"
        '
        'Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(493, 361)
        Me.Controls.Add(Me.YourOwnLbl)
        Me.Controls.Add(Me.TempSaveName)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.HelpTitleLbl)
        Me.Controls.Add(Me.HelpRichText)
        Me.Controls.Add(Me.HelpCombo)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HelpRichText As System.Windows.Forms.RichTextBox
    Friend WithEvents HelpTitleLbl As System.Windows.Forms.Label
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents TempSaveName As System.Windows.Forms.TextBox
    Friend WithEvents YourOwnLbl As System.Windows.Forms.Label
End Class
