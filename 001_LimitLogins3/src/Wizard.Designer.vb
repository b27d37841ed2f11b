<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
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
        Me.DomainGrp = New System.Windows.Forms.GroupBox
        Me.DomainLbl = New System.Windows.Forms.Label
        Me.DomainData = New System.Windows.Forms.TextBox
        Me.ShareLbl = New System.Windows.Forms.Label
        Me.ShareData = New System.Windows.Forms.TextBox
        Me.BrowseBtn = New System.Windows.Forms.Button
        Me.PasswordGrp = New System.Windows.Forms.GroupBox
        Me.WizardPasswordLbl = New System.Windows.Forms.Label
        Me.WizardPasswordData = New System.Windows.Forms.TextBox
        Me.DatabaseGrp = New System.Windows.Forms.GroupBox
        Me.DatabaseChk = New System.Windows.Forms.CheckBox
        Me.UseGlobalDbChk = New System.Windows.Forms.CheckBox
        Me.DBServerLbl = New System.Windows.Forms.Label
        Me.DBServerIP = New System.Windows.Forms.TextBox
        Me.DBNameLbl = New System.Windows.Forms.Label
        Me.DBName = New System.Windows.Forms.TextBox
        Me.DBUserLbl = New System.Windows.Forms.Label
        Me.DBUser = New System.Windows.Forms.TextBox
        Me.DBPassLbl = New System.Windows.Forms.Label
        Me.DBPass = New System.Windows.Forms.TextBox
        Me.TypeOfDBLbl = New System.Windows.Forms.Label
        Me.TypeOfDBCmbo = New System.Windows.Forms.ComboBox
        Me.DBSaveBtn = New System.Windows.Forms.Button
        Me.ResetBtn = New System.Windows.Forms.Button
        Me.EmailGrp = New System.Windows.Forms.GroupBox
        Me.EmailServerLbl = New System.Windows.Forms.Label
        Me.EmailServerData = New System.Windows.Forms.TextBox
        Me.EmailSenderLbl = New System.Windows.Forms.Label
        Me.EmailSenderData = New System.Windows.Forms.TextBox
        Me.EmailRecipientLbl = New System.Windows.Forms.Label
        Me.EmailRecipientData = New System.Windows.Forms.TextBox
        Me.SendAuthenticatedChk = New System.Windows.Forms.CheckBox
        Me.UserNameLbl = New System.Windows.Forms.Label
        Me.UserNameData = New System.Windows.Forms.TextBox
        Me.PasswordLbl = New System.Windows.Forms.Label
        Me.PasswordData = New System.Windows.Forms.TextBox
        Me.EmailSaveBtn = New System.Windows.Forms.Button
        Me.FinishBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.ShareBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.DomainGrp.SuspendLayout()
        Me.PasswordGrp.SuspendLayout()
        Me.DatabaseGrp.SuspendLayout()
        Me.EmailGrp.SuspendLayout()
        Me.SuspendLayout()
        '
        'DomainGrp
        '
        Me.DomainGrp.Controls.Add(Me.DomainLbl)
        Me.DomainGrp.Controls.Add(Me.DomainData)
        Me.DomainGrp.Controls.Add(Me.ShareLbl)
        Me.DomainGrp.Controls.Add(Me.ShareData)
        Me.DomainGrp.Controls.Add(Me.BrowseBtn)
        '
        'PasswordGrp
        '
        Me.PasswordGrp.Controls.Add(Me.WizardPasswordLbl)
        Me.PasswordGrp.Controls.Add(Me.WizardPasswordData)
        '
        'DatabaseGrp
        '
        Me.DatabaseGrp.Controls.Add(Me.DatabaseChk)
        Me.DatabaseGrp.Controls.Add(Me.UseGlobalDbChk)
        Me.DatabaseGrp.Controls.Add(Me.DBServerLbl)
        Me.DatabaseGrp.Controls.Add(Me.DBServerIP)
        Me.DatabaseGrp.Controls.Add(Me.DBNameLbl)
        Me.DatabaseGrp.Controls.Add(Me.DBName)
        Me.DatabaseGrp.Controls.Add(Me.DBUserLbl)
        Me.DatabaseGrp.Controls.Add(Me.DBUser)
        Me.DatabaseGrp.Controls.Add(Me.DBPassLbl)
        Me.DatabaseGrp.Controls.Add(Me.DBPass)
        Me.DatabaseGrp.Controls.Add(Me.TypeOfDBLbl)
        Me.DatabaseGrp.Controls.Add(Me.TypeOfDBCmbo)
        Me.DatabaseGrp.Controls.Add(Me.DBSaveBtn)
        Me.DatabaseGrp.Controls.Add(Me.ResetBtn)
        '
        'EmailGrp
        '
        Me.EmailGrp.Controls.Add(Me.EmailServerLbl)
        Me.EmailGrp.Controls.Add(Me.EmailServerData)
        Me.EmailGrp.Controls.Add(Me.EmailSenderLbl)
        Me.EmailGrp.Controls.Add(Me.EmailSenderData)
        Me.EmailGrp.Controls.Add(Me.EmailRecipientLbl)
        Me.EmailGrp.Controls.Add(Me.EmailRecipientData)
        Me.EmailGrp.Controls.Add(Me.SendAuthenticatedChk)
        Me.EmailGrp.Controls.Add(Me.UserNameLbl)
        Me.EmailGrp.Controls.Add(Me.UserNameData)
        Me.EmailGrp.Controls.Add(Me.PasswordLbl)
        Me.EmailGrp.Controls.Add(Me.PasswordData)
        Me.EmailGrp.Controls.Add(Me.EmailSaveBtn)
        Me.DomainGrp.Location = New System.Drawing.Point(12, 12)
        Me.DomainGrp.Name = "DomainGrp"
        Me.DomainGrp.Size = New System.Drawing.Size(536, 90)
        Me.DomainGrp.TabIndex = 0
        Me.DomainGrp.Text = "Domain and Share"
        '
        'DomainLbl
        '
        Me.DomainLbl.Location = New System.Drawing.Point(10, 24)
        Me.DomainLbl.Name = "DomainLbl"
        Me.DomainLbl.Size = New System.Drawing.Size(100, 20)
        Me.DomainLbl.TabIndex = 1
        Me.DomainLbl.Text = "Domain:"
        '
        'DomainData
        '
        Me.DomainData.Location = New System.Drawing.Point(120, 21)
        Me.DomainData.Name = "DomainData"
        Me.DomainData.Size = New System.Drawing.Size(250, 20)
        Me.DomainData.TabIndex = 2
        '
        'ShareLbl
        '
        Me.ShareLbl.Location = New System.Drawing.Point(10, 55)
        Me.ShareLbl.Name = "ShareLbl"
        Me.ShareLbl.Size = New System.Drawing.Size(100, 20)
        Me.ShareLbl.TabIndex = 3
        Me.ShareLbl.Text = "Share Folder:"
        '
        'ShareData
        '
        Me.ShareData.Location = New System.Drawing.Point(120, 52)
        Me.ShareData.Name = "ShareData"
        Me.ShareData.Size = New System.Drawing.Size(330, 20)
        Me.ShareData.TabIndex = 4
        '
        'BrowseBtn
        '
        Me.BrowseBtn.Location = New System.Drawing.Point(456, 50)
        Me.BrowseBtn.Name = "BrowseBtn"
        Me.BrowseBtn.Size = New System.Drawing.Size(70, 24)
        Me.BrowseBtn.TabIndex = 5
        Me.BrowseBtn.Text = "&Browse"
        Me.PasswordGrp.Location = New System.Drawing.Point(12, 108)
        Me.PasswordGrp.Name = "PasswordGrp"
        Me.PasswordGrp.Size = New System.Drawing.Size(536, 55)
        Me.PasswordGrp.TabIndex = 6
        Me.PasswordGrp.Text = "Client Password"
        '
        'WizardPasswordLbl
        '
        Me.WizardPasswordLbl.Location = New System.Drawing.Point(10, 24)
        Me.WizardPasswordLbl.Name = "WizardPasswordLbl"
        Me.WizardPasswordLbl.Size = New System.Drawing.Size(100, 20)
        Me.WizardPasswordLbl.TabIndex = 7
        Me.WizardPasswordLbl.Text = "Password:"
        '
        'WizardPasswordData
        '
        Me.WizardPasswordData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.WizardPasswordData.Location = New System.Drawing.Point(120, 21)
        Me.WizardPasswordData.Name = "WizardPasswordData"
        Me.WizardPasswordData.Size = New System.Drawing.Size(250, 20)
        Me.WizardPasswordData.TabIndex = 8
        Me.DatabaseGrp.Location = New System.Drawing.Point(12, 169)
        Me.DatabaseGrp.Name = "DatabaseGrp"
        Me.DatabaseGrp.Size = New System.Drawing.Size(536, 160)
        Me.DatabaseGrp.TabIndex = 9
        Me.DatabaseGrp.Text = "Database"
        '
        'DatabaseChk
        '
        Me.DatabaseChk.Location = New System.Drawing.Point(10, 20)
        Me.DatabaseChk.Name = "DatabaseChk"
        Me.DatabaseChk.Size = New System.Drawing.Size(250, 20)
        Me.DatabaseChk.TabIndex = 10
        Me.DatabaseChk.Text = "Store the data in a MySQL database"
        '
        'UseGlobalDbChk
        '
        Me.UseGlobalDbChk.Location = New System.Drawing.Point(270, 20)
        Me.UseGlobalDbChk.Name = "UseGlobalDbChk"
        Me.UseGlobalDbChk.Size = New System.Drawing.Size(250, 20)
        Me.UseGlobalDbChk.TabIndex = 11
        Me.UseGlobalDbChk.Text = "Use this database for every domain"
        '
        'DBServerLbl
        '
        Me.DBServerLbl.Location = New System.Drawing.Point(10, 48)
        Me.DBServerLbl.Name = "DBServerLbl"
        Me.DBServerLbl.Size = New System.Drawing.Size(100, 20)
        Me.DBServerLbl.TabIndex = 12
        Me.DBServerLbl.Text = "Server:"
        '
        'DBServerIP
        '
        Me.DBServerIP.Location = New System.Drawing.Point(120, 45)
        Me.DBServerIP.Name = "DBServerIP"
        Me.DBServerIP.Size = New System.Drawing.Size(250, 20)
        Me.DBServerIP.TabIndex = 13
        '
        'DBNameLbl
        '
        Me.DBNameLbl.Location = New System.Drawing.Point(10, 74)
        Me.DBNameLbl.Name = "DBNameLbl"
        Me.DBNameLbl.Size = New System.Drawing.Size(100, 20)
        Me.DBNameLbl.TabIndex = 14
        Me.DBNameLbl.Text = "Database Name:"
        '
        'DBName
        '
        Me.DBName.Location = New System.Drawing.Point(120, 71)
        Me.DBName.Name = "DBName"
        Me.DBName.Size = New System.Drawing.Size(250, 20)
        Me.DBName.TabIndex = 15
        '
        'DBUserLbl
        '
        Me.DBUserLbl.Location = New System.Drawing.Point(10, 100)
        Me.DBUserLbl.Name = "DBUserLbl"
        Me.DBUserLbl.Size = New System.Drawing.Size(100, 20)
        Me.DBUserLbl.TabIndex = 16
        Me.DBUserLbl.Text = "User:"
        '
        'DBUser
        '
        Me.DBUser.Location = New System.Drawing.Point(120, 97)
        Me.DBUser.Name = "DBUser"
        Me.DBUser.Size = New System.Drawing.Size(120, 20)
        Me.DBUser.TabIndex = 17
        '
        'DBPassLbl
        '
        Me.DBPassLbl.Location = New System.Drawing.Point(250, 100)
        Me.DBPassLbl.Name = "DBPassLbl"
        Me.DBPassLbl.Size = New System.Drawing.Size(60, 20)
        Me.DBPassLbl.TabIndex = 18
        Me.DBPassLbl.Text = "Password:"
        '
        'DBPass
        '
        Me.DBPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.DBPass.Location = New System.Drawing.Point(310, 97)
        Me.DBPass.Name = "DBPass"
        Me.DBPass.Size = New System.Drawing.Size(120, 20)
        Me.DBPass.TabIndex = 19
        '
        'TypeOfDBLbl
        '
        Me.TypeOfDBLbl.Location = New System.Drawing.Point(10, 126)
        Me.TypeOfDBLbl.Name = "TypeOfDBLbl"
        Me.TypeOfDBLbl.Size = New System.Drawing.Size(100, 20)
        Me.TypeOfDBLbl.TabIndex = 20
        Me.TypeOfDBLbl.Text = "Type:"
        '
        'TypeOfDBCmbo
        '
        Me.TypeOfDBCmbo.Items.AddRange(New Object() {"MySQL"})
        Me.TypeOfDBCmbo.Location = New System.Drawing.Point(120, 123)
        Me.TypeOfDBCmbo.Name = "TypeOfDBCmbo"
        Me.TypeOfDBCmbo.Size = New System.Drawing.Size(120, 21)
        Me.TypeOfDBCmbo.TabIndex = 21
        Me.TypeOfDBCmbo.Text = "MySQL"
        '
        'DBSaveBtn
        '
        Me.DBSaveBtn.Location = New System.Drawing.Point(376, 121)
        Me.DBSaveBtn.Name = "DBSaveBtn"
        Me.DBSaveBtn.Size = New System.Drawing.Size(70, 24)
        Me.DBSaveBtn.TabIndex = 22
        Me.DBSaveBtn.Text = "&Save"
        '
        'ResetBtn
        '
        Me.ResetBtn.Location = New System.Drawing.Point(456, 121)
        Me.ResetBtn.Name = "ResetBtn"
        Me.ResetBtn.Size = New System.Drawing.Size(70, 24)
        Me.ResetBtn.TabIndex = 23
        Me.ResetBtn.Text = "&Reset"
        Me.EmailGrp.Location = New System.Drawing.Point(12, 335)
        Me.EmailGrp.Name = "EmailGrp"
        Me.EmailGrp.Size = New System.Drawing.Size(536, 135)
        Me.EmailGrp.TabIndex = 24
        Me.EmailGrp.Text = "E-mail"
        '
        'EmailServerLbl
        '
        Me.EmailServerLbl.Location = New System.Drawing.Point(10, 24)
        Me.EmailServerLbl.Name = "EmailServerLbl"
        Me.EmailServerLbl.Size = New System.Drawing.Size(100, 20)
        Me.EmailServerLbl.TabIndex = 25
        Me.EmailServerLbl.Text = "E-mail Server:"
        '
        'EmailServerData
        '
        Me.EmailServerData.Location = New System.Drawing.Point(120, 21)
        Me.EmailServerData.Name = "EmailServerData"
        Me.EmailServerData.Size = New System.Drawing.Size(400, 20)
        Me.EmailServerData.TabIndex = 26
        '
        'EmailSenderLbl
        '
        Me.EmailSenderLbl.Location = New System.Drawing.Point(10, 50)
        Me.EmailSenderLbl.Name = "EmailSenderLbl"
        Me.EmailSenderLbl.Size = New System.Drawing.Size(100, 20)
        Me.EmailSenderLbl.TabIndex = 27
        Me.EmailSenderLbl.Text = "Sender:"
        '
        'EmailSenderData
        '
        Me.EmailSenderData.Location = New System.Drawing.Point(120, 47)
        Me.EmailSenderData.Name = "EmailSenderData"
        Me.EmailSenderData.Size = New System.Drawing.Size(190, 20)
        Me.EmailSenderData.TabIndex = 28
        '
        'EmailRecipientLbl
        '
        Me.EmailRecipientLbl.Location = New System.Drawing.Point(316, 50)
        Me.EmailRecipientLbl.Name = "EmailRecipientLbl"
        Me.EmailRecipientLbl.Size = New System.Drawing.Size(60, 20)
        Me.EmailRecipientLbl.TabIndex = 29
        Me.EmailRecipientLbl.Text = "Recipient:"
        '
        'EmailRecipientData
        '
        Me.EmailRecipientData.Location = New System.Drawing.Point(376, 47)
        Me.EmailRecipientData.Name = "EmailRecipientData"
        Me.EmailRecipientData.Size = New System.Drawing.Size(144, 20)
        Me.EmailRecipientData.TabIndex = 30
        '
        'SendAuthenticatedChk
        '
        Me.SendAuthenticatedChk.Location = New System.Drawing.Point(10, 74)
        Me.SendAuthenticatedChk.Name = "SendAuthenticatedChk"
        Me.SendAuthenticatedChk.Size = New System.Drawing.Size(200, 20)
        Me.SendAuthenticatedChk.TabIndex = 31
        Me.SendAuthenticatedChk.Text = "Send authenticated"
        '
        'UserNameLbl
        '
        Me.UserNameLbl.Location = New System.Drawing.Point(10, 102)
        Me.UserNameLbl.Name = "UserNameLbl"
        Me.UserNameLbl.Size = New System.Drawing.Size(100, 20)
        Me.UserNameLbl.TabIndex = 32
        Me.UserNameLbl.Text = "User Name:"
        '
        'UserNameData
        '
        Me.UserNameData.Location = New System.Drawing.Point(120, 99)
        Me.UserNameData.Name = "UserNameData"
        Me.UserNameData.Size = New System.Drawing.Size(120, 20)
        Me.UserNameData.TabIndex = 33
        '
        'PasswordLbl
        '
        Me.PasswordLbl.Location = New System.Drawing.Point(250, 102)
        Me.PasswordLbl.Name = "PasswordLbl"
        Me.PasswordLbl.Size = New System.Drawing.Size(60, 20)
        Me.PasswordLbl.TabIndex = 34
        Me.PasswordLbl.Text = "Password:"
        '
        'PasswordData
        '
        Me.PasswordData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordData.Location = New System.Drawing.Point(310, 99)
        Me.PasswordData.Name = "PasswordData"
        Me.PasswordData.Size = New System.Drawing.Size(120, 20)
        Me.PasswordData.TabIndex = 35
        '
        'EmailSaveBtn
        '
        Me.EmailSaveBtn.Location = New System.Drawing.Point(456, 97)
        Me.EmailSaveBtn.Name = "EmailSaveBtn"
        Me.EmailSaveBtn.Size = New System.Drawing.Size(70, 24)
        Me.EmailSaveBtn.TabIndex = 36
        Me.EmailSaveBtn.Text = "S&ave"
        '
        'FinishBtn
        '
        Me.FinishBtn.Location = New System.Drawing.Point(366, 478)
        Me.FinishBtn.Name = "FinishBtn"
        Me.FinishBtn.Size = New System.Drawing.Size(88, 28)
        Me.FinishBtn.TabIndex = 37
        Me.FinishBtn.Text = "&Finish"
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(460, 478)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(88, 28)
        Me.CancelBtn.TabIndex = 38
        Me.CancelBtn.Text = "&Cancel"
        '
        'Wizard
        '
        Me.AcceptButton = Me.FinishBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CancelBtn
        Me.ClientSize = New System.Drawing.Size(560, 516)
        Me.Controls.Add(Me.DomainGrp)
        Me.Controls.Add(Me.PasswordGrp)
        Me.Controls.Add(Me.DatabaseGrp)
        Me.Controls.Add(Me.EmailGrp)
        Me.Controls.Add(Me.FinishBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Wizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Wizard"
        Me.DomainGrp.ResumeLayout(False)
        Me.DomainGrp.PerformLayout()
        Me.PasswordGrp.ResumeLayout(False)
        Me.PasswordGrp.PerformLayout()
        Me.DatabaseGrp.ResumeLayout(False)
        Me.DatabaseGrp.PerformLayout()
        Me.EmailGrp.ResumeLayout(False)
        Me.EmailGrp.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DomainGrp As System.Windows.Forms.GroupBox
    Friend WithEvents DomainLbl As System.Windows.Forms.Label
    Friend WithEvents DomainData As System.Windows.Forms.TextBox
    Friend WithEvents ShareLbl As System.Windows.Forms.Label
    Friend WithEvents ShareData As System.Windows.Forms.TextBox
    Friend WithEvents BrowseBtn As System.Windows.Forms.Button
    Friend WithEvents PasswordGrp As System.Windows.Forms.GroupBox
    Friend WithEvents WizardPasswordLbl As System.Windows.Forms.Label
    Friend WithEvents WizardPasswordData As System.Windows.Forms.TextBox
    Friend WithEvents DatabaseGrp As System.Windows.Forms.GroupBox
    Friend WithEvents DatabaseChk As System.Windows.Forms.CheckBox
    Friend WithEvents UseGlobalDbChk As System.Windows.Forms.CheckBox
    Friend WithEvents DBServerLbl As System.Windows.Forms.Label
    Friend WithEvents DBServerIP As System.Windows.Forms.TextBox
    Friend WithEvents DBNameLbl As System.Windows.Forms.Label
    Friend WithEvents DBName As System.Windows.Forms.TextBox
    Friend WithEvents DBUserLbl As System.Windows.Forms.Label
    Friend WithEvents DBUser As System.Windows.Forms.TextBox
    Friend WithEvents DBPassLbl As System.Windows.Forms.Label
    Friend WithEvents DBPass As System.Windows.Forms.TextBox
    Friend WithEvents TypeOfDBLbl As System.Windows.Forms.Label
    Friend WithEvents TypeOfDBCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents DBSaveBtn As System.Windows.Forms.Button
    Friend WithEvents ResetBtn As System.Windows.Forms.Button
    Friend WithEvents EmailGrp As System.Windows.Forms.GroupBox
    Friend WithEvents EmailServerLbl As System.Windows.Forms.Label
    Friend WithEvents EmailServerData As System.Windows.Forms.TextBox
    Friend WithEvents EmailSenderLbl As System.Windows.Forms.Label
    Friend WithEvents EmailSenderData As System.Windows.Forms.TextBox
    Friend WithEvents EmailRecipientLbl As System.Windows.Forms.Label
    Friend WithEvents EmailRecipientData As System.Windows.Forms.TextBox
    Friend WithEvents SendAuthenticatedChk As System.Windows.Forms.CheckBox
    Friend WithEvents UserNameLbl As System.Windows.Forms.Label
    Friend WithEvents UserNameData As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLbl As System.Windows.Forms.Label
    Friend WithEvents PasswordData As System.Windows.Forms.TextBox
    Friend WithEvents EmailSaveBtn As System.Windows.Forms.Button
    Friend WithEvents FinishBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents ShareBrowser As System.Windows.Forms.FolderBrowserDialog
End Class
