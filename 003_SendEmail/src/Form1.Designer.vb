<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkAuthenticate = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnAttachment = New System.Windows.Forms.Button()
        Me.btnSendEmail = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtPort = New SendEmail.Controls.TextBox()
        Me.lblPort = New SendEmail.Controls.Label()
        Me.txtPassword = New SendEmail.Controls.TextBox()
        Me.lblPassword = New SendEmail.Controls.Label()
        Me.txtUserName = New SendEmail.Controls.TextBox()
        Me.lblUserName = New SendEmail.Controls.Label()
        Me.txtHostName = New SendEmail.Controls.TextBox()
        Me.Label1 = New SendEmail.Controls.Label()
        Me.Label9 = New SendEmail.Controls.Label()
        Me.txtAttachment = New SendEmail.Controls.TextBox()
        Me.txtBody = New SendEmail.Controls.TextBox()
        Me.Label4 = New SendEmail.Controls.Label()
        Me.Label5 = New SendEmail.Controls.Label()
        Me.txtSubject = New SendEmail.Controls.TextBox()
        Me.txtRecipientEmail = New SendEmail.Controls.TextBox()
        Me.Label3 = New SendEmail.Controls.Label()
        Me.Label2 = New SendEmail.Controls.Label()
        Me.txtSenderEmail = New SendEmail.Controls.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(290, 349)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtPort)
        Me.TabPage1.Controls.Add(Me.lblPort)
        Me.TabPage1.Controls.Add(Me.chkAuthenticate)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtPassword)
        Me.TabPage1.Controls.Add(Me.lblPassword)
        Me.TabPage1.Controls.Add(Me.txtUserName)
        Me.TabPage1.Controls.Add(Me.lblUserName)
        Me.TabPage1.Controls.Add(Me.txtHostName)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.ForeColor = System.Drawing.Color.Navy
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(282, 323)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "1 - SMTP Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkAuthenticate
        '
        Me.chkAuthenticate.AutoSize = True
        Me.chkAuthenticate.Location = New System.Drawing.Point(16, 133)
        Me.chkAuthenticate.Name = "chkAuthenticate"
        Me.chkAuthenticate.Size = New System.Drawing.Size(120, 17)
        Me.chkAuthenticate.TabIndex = 5
        Me.chkAuthenticate.Text = "Send Authenticated"
        Me.chkAuthenticate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.Location = New System.Drawing.Point(16, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(250, 1)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = " "
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnAttachment)
        Me.TabPage2.Controls.Add(Me.btnSendEmail)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.txtAttachment)
        Me.TabPage2.Controls.Add(Me.txtBody)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtSubject)
        Me.TabPage2.Controls.Add(Me.txtRecipientEmail)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtSenderEmail)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(282, 323)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "2 - Email Information"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnAttachment
        '
        Me.btnAttachment.Image = CType(resources.GetObject("btnAttachment.Image"), System.Drawing.Image)
        Me.btnAttachment.Location = New System.Drawing.Point(243, 177)
        Me.btnAttachment.Name = "btnAttachment"
        Me.btnAttachment.Size = New System.Drawing.Size(23, 24)
        Me.btnAttachment.TabIndex = 8
        Me.btnAttachment.UseVisualStyleBackColor = True
        '
        'btnSendEmail
        '
        Me.btnSendEmail.Image = CType(resources.GetObject("btnSendEmail.Image"), System.Drawing.Image)
        Me.btnSendEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSendEmail.Location = New System.Drawing.Point(175, 292)
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(91, 23)
        Me.btnSendEmail.TabIndex = 0
        Me.btnSendEmail.Text = "Send Email"
        Me.btnSendEmail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSendEmail.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "attach.png")
        Me.ImageList1.Images.SetKeyName(1, "mail_send.png")
        '
        'txtPort
        '
        Me.txtPort.AcceptsReturn = True
        Me.txtPort.DefaultText = ""
        Me.txtPort.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPort.ForeColor = System.Drawing.Color.Maroon
        Me.txtPort.Location = New System.Drawing.Point(16, 78)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(41, 21)
        Me.txtPort.TabIndex = 3
        Me.txtPort.Text = "25"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblPort.ForeColor = System.Drawing.Color.Navy
        Me.lblPort.Location = New System.Drawing.Point(13, 61)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(30, 13)
        Me.lblPort.TabIndex = 2
        Me.lblPort.Text = "Port"
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsTab = True
        Me.txtPassword.DefaultText = "password"
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtPassword.ForeColor = System.Drawing.Color.Silver
        Me.txtPassword.Location = New System.Drawing.Point(16, 228)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(250, 21)
        Me.txtPassword.TabIndex = 9
        Me.txtPassword.Text = "password"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblPassword.ForeColor = System.Drawing.Color.Navy
        Me.lblPassword.Location = New System.Drawing.Point(13, 211)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(61, 13)
        Me.lblPassword.TabIndex = 8
        Me.lblPassword.Text = "Password"
        '
        'txtUserName
        '
        Me.txtUserName.DefaultText = "user@mailserver.com"
        Me.txtUserName.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtUserName.ForeColor = System.Drawing.Color.Silver
        Me.txtUserName.Location = New System.Drawing.Point(16, 179)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(250, 21)
        Me.txtUserName.TabIndex = 7
        Me.txtUserName.Text = "user@mailserver.com"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblUserName.ForeColor = System.Drawing.Color.Navy
        Me.lblUserName.Location = New System.Drawing.Point(13, 163)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(70, 13)
        Me.lblUserName.TabIndex = 6
        Me.lblUserName.Text = "User Name"
        '
        'txtHostName
        '
        Me.txtHostName.AcceptsReturn = True
        Me.txtHostName.DefaultText = "smtp.mailserver.com"
        Me.txtHostName.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtHostName.ForeColor = System.Drawing.Color.Silver
        Me.txtHostName.Location = New System.Drawing.Point(16, 27)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.Size = New System.Drawing.Size(250, 21)
        Me.txtHostName.TabIndex = 1
        Me.txtHostName.Text = "smtp.mailserver.com"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Host Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(13, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Attachment"
        '
        'txtAttachment
        '
        Me.txtAttachment.DefaultText = ""
        Me.txtAttachment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtAttachment.ForeColor = System.Drawing.Color.Maroon
        Me.txtAttachment.Location = New System.Drawing.Point(16, 179)
        Me.txtAttachment.Name = "txtAttachment"
        Me.txtAttachment.Size = New System.Drawing.Size(222, 21)
        Me.txtAttachment.TabIndex = 7
        '
        'txtBody
        '
        Me.txtBody.DefaultText = "Enter the body of the email here"
        Me.txtBody.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtBody.ForeColor = System.Drawing.Color.Silver
        Me.txtBody.Location = New System.Drawing.Point(16, 228)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(250, 56)
        Me.txtBody.TabIndex = 11
        Me.txtBody.Text = "Enter the body of the email here"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(13, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Body"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(13, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.DefaultText = "Enter the subject here"
        Me.txtSubject.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtSubject.ForeColor = System.Drawing.Color.Silver
        Me.txtSubject.Location = New System.Drawing.Point(16, 130)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(250, 21)
        Me.txtSubject.TabIndex = 5
        Me.txtSubject.Text = "Enter the subject here"
        '
        'txtRecipientEmail
        '
        Me.txtRecipientEmail.AcceptsTab = True
        Me.txtRecipientEmail.DefaultText = "recipient@recipientmailserver.com"
        Me.txtRecipientEmail.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtRecipientEmail.ForeColor = System.Drawing.Color.Silver
        Me.txtRecipientEmail.Location = New System.Drawing.Point(16, 78)
        Me.txtRecipientEmail.Name = "txtRecipientEmail"
        Me.txtRecipientEmail.Size = New System.Drawing.Size(250, 21)
        Me.txtRecipientEmail.TabIndex = 3
        Me.txtRecipientEmail.Text = "recipient@recipientmailserver.com"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(13, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Recipient Email Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(13, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Sender Email Address"
        '
        'txtSenderEmail
        '
        Me.txtSenderEmail.DefaultText = "sender@sendermailserver.com"
        Me.txtSenderEmail.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.txtSenderEmail.ForeColor = System.Drawing.Color.Silver
        Me.txtSenderEmail.Location = New System.Drawing.Point(16, 27)
        Me.txtSenderEmail.Name = "txtSenderEmail"
        Me.txtSenderEmail.Size = New System.Drawing.Size(250, 21)
        Me.txtSenderEmail.TabIndex = 1
        Me.txtSenderEmail.Text = "sender@sendermailserver.com"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(311, 380)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emailing"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As SendEmail.Controls.TextBox
    Friend WithEvents lblPassword As SendEmail.Controls.Label
    Friend WithEvents txtUserName As SendEmail.Controls.TextBox
    Friend WithEvents lblUserName As SendEmail.Controls.Label
    Friend WithEvents txtHostName As SendEmail.Controls.TextBox
    Friend WithEvents Label1 As SendEmail.Controls.Label
    Friend WithEvents btnAttachment As System.Windows.Forms.Button
    Friend WithEvents Label9 As SendEmail.Controls.Label
    Friend WithEvents txtAttachment As SendEmail.Controls.TextBox
    Friend WithEvents txtBody As SendEmail.Controls.TextBox
    Friend WithEvents Label4 As SendEmail.Controls.Label
    Friend WithEvents Label5 As SendEmail.Controls.Label
    Friend WithEvents txtSubject As SendEmail.Controls.TextBox
    Friend WithEvents txtRecipientEmail As SendEmail.Controls.TextBox
    Friend WithEvents Label3 As SendEmail.Controls.Label
    Friend WithEvents Label2 As SendEmail.Controls.Label
    Friend WithEvents txtSenderEmail As SendEmail.Controls.TextBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSendEmail As System.Windows.Forms.Button
    Friend WithEvents chkAuthenticate As System.Windows.Forms.CheckBox
    Friend WithEvents txtPort As SendEmail.Controls.TextBox
    Friend WithEvents lblPort As SendEmail.Controls.Label

End Class
