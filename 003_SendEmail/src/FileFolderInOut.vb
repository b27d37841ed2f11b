Module FileFolderInOut

    ''' <summary>
    ''' Fills Form1's fields from Email.txt beside the exe, written by the client one encrypted
    ''' line each: token, authenticate flag, host, recipient, subject, sender, port, attachment,
    ''' body, user name, password, write-log flag. A file without the token leaves the fields empty.
    ''' </summary>
    Public Sub LoadInfoFromFile()
        Try
            Dim lines() As String = File.ReadAllLines(My.Application.Info.DirectoryPath & "\Email.txt")
            Dim strValues(11) As String
            For intLine As Integer = 0 To Math.Min(lines.Length, 12) - 1
                If lines(intLine) <> "" Then strValues(intLine) = Crypto.Decrypt(lines(intLine), "ENCRYPTION_KEY_PLACEHOLDER")
            Next
            If strValues(0) <> "JWI39SJK2039" Then Exit Sub

            Form1.chkAuthenticate.Checked = (strValues(1) = "True")
            Form1.txtHostName.Text = strValues(2)
            Form1.txtRecipientEmail.Text = strValues(3)
            Form1.txtSubject.Text = strValues(4)
            Form1.txtSenderEmail.Text = strValues(5)
            Form1.txtPort.Text = strValues(6)
            Form1.txtAttachment.Text = strValues(7)
            Form1.txtBody.Text = strValues(8)
            Form1.txtUserName.Text = strValues(9)
            Form1.txtPassword.Text = strValues(10)
            Form1.WriteLogFile = strValues(11)
        Catch ex As Exception
            WriteLog("Unable to read Email.txt. -" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a dated line to SendEmail.log beside the exe.
    ''' </summary>
    Public Sub WriteLog(ByVal Message As String)
        Try
            Dim objWriter As New StreamWriter(My.Application.Info.DirectoryPath & "\SendEmail.log", True)
            objWriter.WriteLine(DateTime.Now.ToString("MM/dd/yyyy") & "," & DateTime.Now.ToString("t") & "," & Message)
            objWriter.Close()
        Catch ex As Exception
        End Try
    End Sub

End Module
