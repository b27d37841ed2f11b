<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeLanguageFrm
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
        Me.LanguageBox = New System.Windows.Forms.ComboBox
        Me.ChangeBtn = New System.Windows.Forms.Button
        Me.ChooseYourLanguageLbl = New System.Windows.Forms.Label
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LanguageBox
        '
        Me.LanguageBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LanguageBox.FormattingEnabled = True
        Me.LanguageBox.Location = New System.Drawing.Point(99, 46)
        Me.LanguageBox.Name = "LanguageBox"
        Me.LanguageBox.Size = New System.Drawing.Size(250, 21)
        Me.LanguageBox.TabIndex = 0
        '
        'ChangeBtn
        '
        Me.ChangeBtn.Image = Global.LimitLogins3.My.Resources.Resources.Symbol_Check
        Me.ChangeBtn.Location = New System.Drawing.Point(99, 73)
        Me.ChangeBtn.Name = "ChangeBtn"
        Me.ChangeBtn.Size = New System.Drawing.Size(97, 30)
        Me.ChangeBtn.TabIndex = 1
        Me.ChangeBtn.Text = "&Change"
        Me.ChangeBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ChangeBtn.UseVisualStyleBackColor = True
        '
        'ChooseYourLanguageLbl
        '
        Me.ChooseYourLanguageLbl.AutoSize = True
        Me.ChooseYourLanguageLbl.BackColor = System.Drawing.Color.Transparent
        Me.ChooseYourLanguageLbl.Location = New System.Drawing.Point(96, 30)
        Me.ChooseYourLanguageLbl.Name = "ChooseYourLanguageLbl"
        Me.ChooseYourLanguageLbl.Size = New System.Drawing.Size(207, 13)
        Me.ChooseYourLanguageLbl.TabIndex = 2
        Me.ChooseYourLanguageLbl.Text = "Select the language you would like to use:"
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(202, 73)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(101, 30)
        Me.CancelBtn.TabIndex = 3
        Me.CancelBtn.Text = "C&ancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.LimitLogins3.My.Resources.Resources.Language72
        Me.PictureBox1.Location = New System.Drawing.Point(21, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(134, 85)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'ChangeLanguageFrm
        '
        Me.AcceptButton = Me.ChangeBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.LimitLogins3.My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(391, 113)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.ChooseYourLanguageLbl)
        Me.Controls.Add(Me.ChangeBtn)
        Me.Controls.Add(Me.LanguageBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ChangeLanguageFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Language"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LanguageBox As System.Windows.Forms.ComboBox
    Friend WithEvents ChangeBtn As System.Windows.Forms.Button
    Friend WithEvents ChooseYourLanguageLbl As System.Windows.Forms.Label
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
