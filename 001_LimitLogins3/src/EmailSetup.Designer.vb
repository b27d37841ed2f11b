<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailSetup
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
        Me.EmailServerLbl = New System.Windows.Forms.Label
        Me.EmailServerData = New System.Windows.Forms.TextBox
        Me.EmailSenderData = New System.Windows.Forms.TextBox
        Me.SenderEmailLbl = New System.Windows.Forms.Label
        Me.EmailRecipientData = New System.Windows.Forms.TextBox
        Me.EmailRecipientLbl = New System.Windows.Forms.Label
        Me.SendAuthenticatedChk = New System.Windows.Forms.CheckBox
        Me.PasswordData = New System.Windows.Forms.TextBox
        Me.PasswordLbl = New System.Windows.Forms.Label
        Me.UserNameData = New System.Windows.Forms.TextBox
        Me.Usernamelbl = New System.Windows.Forms.Label
        Me.EmailSaveBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'EmailServerLbl
        '
        Me.EmailServerLbl.AutoSize = True
        Me.EmailServerLbl.Location = New System.Drawing.Point(23, 28)
        Me.EmailServerLbl.Name = "EmailServerLbl"
        Me.EmailServerLbl.Size = New System.Drawing.Size(69, 13)
        Me.EmailServerLbl.TabIndex = 0
        Me.EmailServerLbl.Text = "Email Server:"
        '
        'EmailServerData
        '
        Me.EmailServerData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EmailServerData.Location = New System.Drawing.Point(26, 44)
        Me.EmailServerData.Name = "EmailServerData"
        Me.EmailServerData.Size = New System.Drawing.Size(252, 20)
        Me.EmailServerData.TabIndex = 1
        Me.EmailServerData.Text = "smtp.mail.com"
        '
        'EmailSenderData
        '
        Me.EmailSenderData.Location = New System.Drawing.Point(26, 96)
        Me.EmailSenderData.Name = "EmailSenderData"
        Me.EmailSenderData.Size = New System.Drawing.Size(252, 20)
        Me.EmailSenderData.TabIndex = 3
        Me.EmailSenderData.Text = "LimitLogins@mail.com"
        '
        'SenderEmailLbl
        '
        Me.SenderEmailLbl.AutoSize = True
        Me.SenderEmailLbl.Location = New System.Drawing.Point(23, 80)
        Me.SenderEmailLbl.Name = "SenderEmailLbl"
        Me.SenderEmailLbl.Size = New System.Drawing.Size(113, 13)
        Me.SenderEmailLbl.TabIndex = 2
        Me.SenderEmailLbl.Text = "Sender Email Address:"
        '
        'EmailRecipientData
        '
        Me.EmailRecipientData.Location = New System.Drawing.Point(26, 148)
        Me.EmailRecipientData.Name = "EmailRecipientData"
        Me.EmailRecipientData.Size = New System.Drawing.Size(252, 20)
        Me.EmailRecipientData.TabIndex = 5
        Me.EmailRecipientData.Text = "admin@mail.com"
        '
        'EmailRecipientLbl
        '
        Me.EmailRecipientLbl.AutoSize = True
        Me.EmailRecipientLbl.Location = New System.Drawing.Point(23, 132)
        Me.EmailRecipientLbl.Name = "EmailRecipientLbl"
        Me.EmailRecipientLbl.Size = New System.Drawing.Size(124, 13)
        Me.EmailRecipientLbl.TabIndex = 4
        Me.EmailRecipientLbl.Text = "Recipient Email Address:"
        '
        'SendAuthenticatedChk
        '
        Me.SendAuthenticatedChk.AutoSize = True
        Me.SendAuthenticatedChk.Location = New System.Drawing.Point(26, 192)
        Me.SendAuthenticatedChk.Name = "SendAuthenticatedChk"
        Me.SendAuthenticatedChk.Size = New System.Drawing.Size(116, 17)
        Me.SendAuthenticatedChk.TabIndex = 6
        Me.SendAuthenticatedChk.Text = "Use Authentication"
        Me.SendAuthenticatedChk.UseVisualStyleBackColor = True
        '
        'PasswordData
        '
        Me.PasswordData.Enabled = False
        Me.PasswordData.Location = New System.Drawing.Point(26, 280)
        Me.PasswordData.Name = "PasswordData"
        Me.PasswordData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordData.Size = New System.Drawing.Size(252, 20)
        Me.PasswordData.TabIndex = 10
        Me.PasswordData.Text = "pass"
        '
        'PasswordLbl
        '
        Me.PasswordLbl.AutoSize = True
        Me.PasswordLbl.Location = New System.Drawing.Point(23, 264)
        Me.PasswordLbl.Name = "PasswordLbl"
        Me.PasswordLbl.Size = New System.Drawing.Size(56, 13)
        Me.PasswordLbl.TabIndex = 9
        Me.PasswordLbl.Text = "Password:"
        '
        'UserNameData
        '
        Me.UserNameData.Enabled = False
        Me.UserNameData.Location = New System.Drawing.Point(26, 228)
        Me.UserNameData.Name = "UserNameData"
        Me.UserNameData.Size = New System.Drawing.Size(252, 20)
        Me.UserNameData.TabIndex = 8
        Me.UserNameData.Text = "admin"
        '
        'Usernamelbl
        '
        Me.Usernamelbl.AutoSize = True
        Me.Usernamelbl.Location = New System.Drawing.Point(23, 212)
        Me.Usernamelbl.Name = "Usernamelbl"
        Me.Usernamelbl.Size = New System.Drawing.Size(58, 13)
        Me.Usernamelbl.TabIndex = 7
        Me.Usernamelbl.Text = "Username:"
        '
        'EmailSaveBtn
        '
        Me.EmailSaveBtn.Location = New System.Drawing.Point(36, 311)
        Me.EmailSaveBtn.Name = "EmailSaveBtn"
        Me.EmailSaveBtn.Size = New System.Drawing.Size(106, 27)
        Me.EmailSaveBtn.TabIndex = 11
        Me.EmailSaveBtn.Text = "&Save"
        Me.EmailSaveBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(157, 311)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(106, 27)
        Me.CancelBtn.TabIndex = 12
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'EmailSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 379)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.EmailSaveBtn)
        Me.Controls.Add(Me.PasswordData)
        Me.Controls.Add(Me.PasswordLbl)
        Me.Controls.Add(Me.UserNameData)
        Me.Controls.Add(Me.Usernamelbl)
        Me.Controls.Add(Me.SendAuthenticatedChk)
        Me.Controls.Add(Me.EmailRecipientData)
        Me.Controls.Add(Me.EmailRecipientLbl)
        Me.Controls.Add(Me.EmailSenderData)
        Me.Controls.Add(Me.SenderEmailLbl)
        Me.Controls.Add(Me.EmailServerData)
        Me.Controls.Add(Me.EmailServerLbl)
        Me.Name = "EmailSetup"
        Me.Text = "EmailSetup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EmailServerLbl As System.Windows.Forms.Label
    Friend WithEvents EmailServerData As System.Windows.Forms.TextBox
    Friend WithEvents EmailSenderData As System.Windows.Forms.TextBox
    Friend WithEvents SenderEmailLbl As System.Windows.Forms.Label
    Friend WithEvents EmailRecipientData As System.Windows.Forms.TextBox
    Friend WithEvents EmailRecipientLbl As System.Windows.Forms.Label
    Friend WithEvents SendAuthenticatedChk As System.Windows.Forms.CheckBox
    Friend WithEvents PasswordData As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLbl As System.Windows.Forms.Label
    Friend WithEvents UserNameData As System.Windows.Forms.TextBox
    Friend WithEvents Usernamelbl As System.Windows.Forms.Label
    Friend WithEvents EmailSaveBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
End Class
