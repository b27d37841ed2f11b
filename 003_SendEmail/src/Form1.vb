Imports System.Text.RegularExpressions
Imports System.Net.Mail

Public Class Form1
    Public WriteLogFile As String

    ''' <summary>
    ''' Main part of the application responsible for sending an email
    ''' </summary>
    Private Function SendEmail() As Boolean
        Dim email As MailMessage
        Dim mailServer As String
        Dim sendMail As Boolean = False

        ' get the smtp server path
        mailServer = txtHostName.Text

        ' get the sender email
        Dim senderEmail = txtSenderEmail.Text

        ' get the reciptient email
        Dim recipientEmail = txtRecipientEmail.Text

        Dim body As String
        ' get the subject
        Dim subject As String = GetText(txtSubject)

        ' get the body
        body = GetText(txtBody)

        '' create mail message instance
        Try
            email = New MailMessage(senderEmail, recipientEmail)
        Catch ex As Exception
            ' An address the mail classes refuse is logged as a failed send.
            FileFolderInOut.WriteLog("Unable to send email. -" & ex.Message)
            Return False
        End Try

        ' set the subject and body text
        email.Subject = subject
        email.Body = body

        ' add the attachment
        If (txtAttachment.Text.Trim() <> "") Then
            Dim attachment As Attachment
            ' The attachment keeps its file open until email.Dispose releases it.
            attachment = New Attachment(txtAttachment.Text.Trim())
            email.Attachments.Add(attachment)
        End If

        ' instanciate smtpclient
        Dim SmtpMail As New SmtpClient

        ' set the mail server
        SmtpMail.Host = mailServer

        ' set up the port if there is any
        Dim portNum As Integer = 0
        ' TryParse leaves portNum at 0 when the port box is empty or not a number, so the check
        ' below keeps SmtpClient's default port.
        Integer.TryParse(txtPort.Text, portNum)

        If portNum <> 0 Then
            Try
                SmtpMail.Port = portNum
            Catch ex As Exception
                FileFolderInOut.WriteLog("Unable to send email. -" & ex.Message)
                email.Dispose()
                Return False
            End Try
        End If

        ' if the smtp server need authentication
        ' we init it with the credentials
        If chkAuthenticate.Checked Then
            ' User name and password are trimmed, so leading or trailing spaces in a password are
            ' never sent.
            Dim SMTPCredentials As New System.Net.NetworkCredential(txtUserName.Text.Trim(), txtPassword.Text.Trim())
            SmtpMail.UseDefaultCredentials = False
            ' Credentials are assigned after UseDefaultCredentials is set, so the flag cannot
            ' replace them.
            SmtpMail.Credentials = SMTPCredentials
        End If

        ' send
        Try
            SmtpMail.Send(email)
            sendMail = True
        Catch ex As Exception
            ' Send failures are logged and reported as False rather than thrown, so the caller
            ' always reaches its exit.
            FileFolderInOut.WriteLog("Unable to send email. -" & ex.Message)
            sendMail = False
        End Try

        ' dispose of this item
        email.Dispose()
        SmtpMail = Nothing

        ' free memory
        GC.Collect()

        Return sendMail
    End Function

    ''' <summary>
    ''' method used to retrieve the text out of the textbox
    ''' </summary>
    Private Function GetText(ByVal tb As SendEmail.Controls.TextBox) As String
        ' Placeholder text counts as empty, so the hint is never sent as the subject or body.
        ' Other text is returned untrimmed.
        If tb.Text.Trim() = tb.DefaultText Then Return ""
        Return tb.Text
    End Function

    ''' <summary>
    ''' method used to check for info entered correctly
    ''' </summary>
    Private Function ValidateInfo() As Boolean

        ' Only requires one "@" with something before and after it, so "a@b" passes. The
        ' placeholder addresses also pass, which is why each address is compared with DefaultText
        ' as well.
        Dim validEmail As String = "^(?<user>[^@]+)@(?<host>.+)$"

        Dim validationPassed As Boolean = True
        Dim tempSB As New System.Text.StringBuilder

        ' validate the host name
        If txtHostName.Text.Trim() = "" _
        OrElse (txtHostName.Text.Trim() = txtHostName.DefaultText) Then
            validationPassed = False
            ' Every check runs and appends a tab-indented line, so the log lists all failures, not
            ' just the first.
            tempSB.Append(vbTab & "Invalid Host Name" & vbNewLine)
        End If

        ' validate username and password
        ' only if the authentication mode has been enabled
        If chkAuthenticate.Checked() Then
            If txtUserName.Text.Trim() = "" _
            OrElse txtUserName.Text.Trim() = txtUserName.DefaultText Then
                validationPassed = False
                tempSB.Append(vbTab & "Invalid User Name" & vbNewLine)
            End If

            If txtPassword.Text.Trim() = "" _
            OrElse txtPassword.Text.Trim() = txtPassword.DefaultText Then
                validationPassed = False
                tempSB.Append(vbTab & "Invalid Password" & vbNewLine)
            End If
        End If

        ' validate the sender's email address
        If Not Regex.IsMatch(txtSenderEmail.Text.Trim(), validEmail) _
           OrElse txtSenderEmail.Text.Trim() = txtSenderEmail.DefaultText Then
            validationPassed = False
            tempSB.Append(vbTab & "Invalid Sender Email Address" & vbNewLine)
        End If

        ' validate reciepient's email address
        If Not Regex.IsMatch(txtRecipientEmail.Text.Trim(), validEmail) _
       OrElse txtRecipientEmail.Text.Trim() = txtRecipientEmail.DefaultText Then
            validationPassed = False
            tempSB.Append(vbTab & "Invalid Recipient Email Address" & vbNewLine)
        End If

        ' check for the attachment
        If txtAttachment.Text.Trim() <> "" Then
            ' This is the same trimmed path SendEmail attaches, so a missing file is caught here
            ' before sending.
            If Not My.Computer.FileSystem.FileExists(txtAttachment.Text.Trim()) Then
                validationPassed = False
                tempSB.Append(vbTab & "Invalid Attachment file path" & vbNewLine)
            End If
        End If

        If Not validationPassed Then
            FileFolderInOut.WriteLog("There was an error while sending. -" & tempSB.ToString())
        End If

        Return validationPassed
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' set up the buttons images
        btnAttachment.Image = ImageList1.Images(0)
        btnSendEmail.Image = ImageList1.Images(1)
        ' load the email configaration from file
        FileFolderInOut.LoadInfoFromFile()

        ' check if everything is ok before sending an email
        If Not ValidateInfo() Then
            ' Failed validation ends the program as a send does; the reason is in the log.
            End
        End If

        ' send the email
        If SendEmail() Then
            ' Only success is logged here; a failed send was already logged inside SendEmail.
            FileFolderInOut.WriteLog("Email has been sent successfully!")
        End If

        ' close the app
        End
    End Sub

    Private Sub btnAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachment.Click
        Dim file As New OpenFileDialog()
        With file
            .Filter = "All files (*.*)|*.*"
            .Title = "Select an Attachment"
            .RestoreDirectory = True
            .Multiselect = False
        End With
        file.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so the current attachment path is kept.
        If file.FileName <> String.Empty Then
            txtAttachment.Text = file.FileName
        End If
    End Sub

    Private Sub btnSendEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendEmail.Click
        ' check if everything is ok before sending an email
        If Not ValidateInfo() Then
            Exit Sub
        End If

        ' send the email
        If SendEmail() Then
            FileFolderInOut.WriteLog("Email has been sent successfully!")
        End If

        ' close the app
        End
    End Sub

    Private Sub chkAuthenticate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuthenticate.CheckedChanged
        Dim isChecked = chkAuthenticate.Checked

        lblUserName.Enabled = isChecked
        txtUserName.Enabled = isChecked
        lblPassword.Enabled = isChecked
        txtPassword.Enabled = isChecked
    End Sub

    ''' <summary>
    ''' txtPort and txtAttachment are not handled here; their DefaultText is empty.
    ''' </summary>
    Private Sub TextBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.Enter, txtSenderEmail.Enter, txtRecipientEmail.Enter, txtHostName.Enter, txtBody.Enter, txtUserName.Enter, txtSubject.Enter
        Dim txtBox As SendEmail.Controls.TextBox = DirectCast(sender, SendEmail.Controls.TextBox)

        If txtBox.Text.Trim() = txtBox.DefaultText Then
            txtBox.Text = ""
        End If
    End Sub
End Class
