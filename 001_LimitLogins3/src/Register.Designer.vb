<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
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
        Me.TrialBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.LogoPic = New System.Windows.Forms.PictureBox
        Me.TrialPic = New System.Windows.Forms.PictureBox
        Me.RegisterGrp = New System.Windows.Forms.GroupBox
        Me.ActivationCodeData = New System.Windows.Forms.TextBox
        Me.ActivationCodeLbl = New System.Windows.Forms.Label
        Me.RegistrationCodeBtn = New System.Windows.Forms.Button
        Me.RegistrationCodeData = New System.Windows.Forms.TextBox
        Me.RegistrationCodeLbl = New System.Windows.Forms.Label
        Me.CompanyNameData = New System.Windows.Forms.TextBox
        Me.CompanyNameLbl = New System.Windows.Forms.Label
        Me.ActivationCodeLastDigits = New System.Windows.Forms.Label
        Me.ExpirationGrp = New System.Windows.Forms.GroupBox
        Me.ExpirationDate = New System.Windows.Forms.Label
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrialPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RegisterGrp.SuspendLayout()
        Me.ExpirationGrp.SuspendLayout()
        Me.SuspendLayout()
        '
        'TrialBtn
        '
        Me.TrialBtn.Enabled = False
        Me.TrialBtn.Location = New System.Drawing.Point(400, 292)
        Me.TrialBtn.Name = "TrialBtn"
        Me.TrialBtn.Size = New System.Drawing.Size(102, 34)
        Me.TrialBtn.TabIndex = 4
        Me.TrialBtn.Text = "&Trial"
        Me.TrialBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(508, 292)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(97, 34)
        Me.CancelBtn.TabIndex = 5
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'LogoPic
        '
        Me.LogoPic.BackColor = System.Drawing.Color.Transparent
        Me.LogoPic.Image = My.Resources.Resources.LimitLoginsLogo
        Me.LogoPic.Location = New System.Drawing.Point(121, -12)
        Me.LogoPic.Name = "LogoPic"
        Me.LogoPic.Size = New System.Drawing.Size(387, 118)
        Me.LogoPic.TabIndex = 2
        Me.LogoPic.TabStop = False
        '
        'TrialPic
        '
        Me.TrialPic.BackColor = System.Drawing.Color.Transparent
        Me.TrialPic.Image = My.Resources.Resources.DoubleLogin
        Me.TrialPic.Location = New System.Drawing.Point(12, 95)
        Me.TrialPic.Name = "TrialPic"
        Me.TrialPic.Size = New System.Drawing.Size(164, 157)
        Me.TrialPic.TabIndex = 3
        Me.TrialPic.TabStop = False
        '
        'RegisterGrp
        '
        Me.RegisterGrp.BackColor = System.Drawing.Color.Transparent
        Me.RegisterGrp.Controls.Add(Me.ActivationCodeData)
        Me.RegisterGrp.Controls.Add(Me.ActivationCodeLbl)
        Me.RegisterGrp.Controls.Add(Me.RegistrationCodeBtn)
        Me.RegisterGrp.Controls.Add(Me.RegistrationCodeData)
        Me.RegisterGrp.Controls.Add(Me.RegistrationCodeLbl)
        Me.RegisterGrp.Controls.Add(Me.CompanyNameData)
        Me.RegisterGrp.Controls.Add(Me.CompanyNameLbl)
        Me.RegisterGrp.Location = New System.Drawing.Point(164, 85)
        Me.RegisterGrp.Name = "RegisterGrp"
        Me.RegisterGrp.Size = New System.Drawing.Size(441, 180)
        Me.RegisterGrp.TabIndex = 4
        Me.RegisterGrp.TabStop = False
        Me.RegisterGrp.Text = "Registration Information"
        '
        'ActivationCodeData
        '
        Me.ActivationCodeData.Location = New System.Drawing.Point(17, 134)
        Me.ActivationCodeData.Name = "ActivationCodeData"
        Me.ActivationCodeData.Size = New System.Drawing.Size(293, 20)
        Me.ActivationCodeData.TabIndex = 2
        '
        'ActivationCodeLbl
        '
        Me.ActivationCodeLbl.AutoSize = True
        Me.ActivationCodeLbl.Location = New System.Drawing.Point(14, 118)
        Me.ActivationCodeLbl.Name = "ActivationCodeLbl"
        Me.ActivationCodeLbl.Size = New System.Drawing.Size(82, 13)
        Me.ActivationCodeLbl.TabIndex = 15
        Me.ActivationCodeLbl.Text = "Activation Code"
        '
        'RegistrationCodeBtn
        '
        Me.RegistrationCodeBtn.Location = New System.Drawing.Point(332, 80)
        Me.RegistrationCodeBtn.Name = "RegistrationCodeBtn"
        Me.RegistrationCodeBtn.Size = New System.Drawing.Size(93, 29)
        Me.RegistrationCodeBtn.TabIndex = 3
        Me.RegistrationCodeBtn.Text = "&Register"
        Me.RegistrationCodeBtn.UseVisualStyleBackColor = True
        '
        'RegistrationCodeData
        '
        Me.RegistrationCodeData.Location = New System.Drawing.Point(17, 85)
        Me.RegistrationCodeData.Name = "RegistrationCodeData"
        Me.RegistrationCodeData.Size = New System.Drawing.Size(293, 20)
        Me.RegistrationCodeData.TabIndex = 1
        '
        'RegistrationCodeLbl
        '
        Me.RegistrationCodeLbl.AutoSize = True
        Me.RegistrationCodeLbl.Location = New System.Drawing.Point(14, 69)
        Me.RegistrationCodeLbl.Name = "RegistrationCodeLbl"
        Me.RegistrationCodeLbl.Size = New System.Drawing.Size(91, 13)
        Me.RegistrationCodeLbl.TabIndex = 12
        Me.RegistrationCodeLbl.Text = "Registration Code"
        '
        'CompanyNameData
        '
        Me.CompanyNameData.Location = New System.Drawing.Point(17, 36)
        Me.CompanyNameData.Name = "CompanyNameData"
        Me.CompanyNameData.Size = New System.Drawing.Size(293, 20)
        Me.CompanyNameData.TabIndex = 0
        '
        'CompanyNameLbl
        '
        Me.CompanyNameLbl.AutoSize = True
        Me.CompanyNameLbl.Location = New System.Drawing.Point(14, 21)
        Me.CompanyNameLbl.Name = "CompanyNameLbl"
        Me.CompanyNameLbl.Size = New System.Drawing.Size(82, 13)
        Me.CompanyNameLbl.TabIndex = 10
        Me.CompanyNameLbl.Text = "Company Name"
        '
        'ActivationCodeLastDigits
        '
        Me.ActivationCodeLastDigits.AutoSize = True
        Me.ActivationCodeLastDigits.BackColor = System.Drawing.Color.Transparent
        Me.ActivationCodeLastDigits.Location = New System.Drawing.Point(168, 443)
        Me.ActivationCodeLastDigits.Name = "ActivationCodeLastDigits"
        Me.ActivationCodeLastDigits.Size = New System.Drawing.Size(37, 13)
        Me.ActivationCodeLastDigits.TabIndex = 5
        Me.ActivationCodeLastDigits.Text = "15978"
        Me.ActivationCodeLastDigits.Visible = False
        '
        'ExpirationGrp
        '
        Me.ExpirationGrp.BackColor = System.Drawing.Color.Transparent
        Me.ExpirationGrp.Controls.Add(Me.ExpirationDate)
        Me.ExpirationGrp.Location = New System.Drawing.Point(164, 271)
        Me.ExpirationGrp.Name = "ExpirationGrp"
        Me.ExpirationGrp.Size = New System.Drawing.Size(224, 55)
        Me.ExpirationGrp.TabIndex = 7
        Me.ExpirationGrp.TabStop = False
        Me.ExpirationGrp.Text = "Expiration Date"
        '
        'ExpirationDate
        '
        Me.ExpirationDate.BackColor = System.Drawing.Color.Transparent
        Me.ExpirationDate.Location = New System.Drawing.Point(6, 16)
        Me.ExpirationDate.Name = "ExpirationDate"
        Me.ExpirationDate.Size = New System.Drawing.Size(212, 28)
        Me.ExpirationDate.TabIndex = 7
        Me.ExpirationDate.Text = "Expiration"
        Me.ExpirationDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Register
        '
        Me.AcceptButton = Me.TrialBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(617, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExpirationGrp)
        Me.Controls.Add(Me.ActivationCodeLastDigits)
        Me.Controls.Add(Me.RegisterGrp)
        Me.Controls.Add(Me.TrialPic)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.TrialBtn)
        Me.Controls.Add(Me.LogoPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        CType(Me.LogoPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrialPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RegisterGrp.ResumeLayout(False)
        Me.RegisterGrp.PerformLayout()
        Me.ExpirationGrp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrialBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents LogoPic As System.Windows.Forms.PictureBox
    Friend WithEvents TrialPic As System.Windows.Forms.PictureBox
    Friend WithEvents RegisterGrp As System.Windows.Forms.GroupBox
    Friend WithEvents RegistrationCodeBtn As System.Windows.Forms.Button
    Friend WithEvents RegistrationCodeData As System.Windows.Forms.TextBox
    Friend WithEvents RegistrationCodeLbl As System.Windows.Forms.Label
    Friend WithEvents CompanyNameData As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameLbl As System.Windows.Forms.Label
    Friend WithEvents ActivationCodeData As System.Windows.Forms.TextBox
    Friend WithEvents ActivationCodeLbl As System.Windows.Forms.Label
    Friend WithEvents ActivationCodeLastDigits As System.Windows.Forms.Label
    Friend WithEvents ExpirationGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ExpirationDate As System.Windows.Forms.Label
End Class
