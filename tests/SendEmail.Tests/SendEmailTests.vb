' E1: SendEmail.exe started the way the client starts it, with Email.txt beside it.
Public Class SendEmailTests

    Private Shared ReadOnly Body As String = "Zo" & ChrW(235) & " is logged in 2 times"

    Private Shared Function PrepareFolder(ByVal host As String, Optional ByVal sender As String = "client@example.com") As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "sendemail-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim exe As String = GetType(Global.SendEmail.Crypto).Assembly.Location
        File.Copy(exe, Path.Combine(dir, "SendEmail.exe"))
        Dim key As String = "ENCRYPTION_KEY_PLACEHOLDER"
        Dim values() As String = {"JWI39SJK2039", "False", host, "admin@example.com", "Logins exceeded", sender, "", "", Body, "", "", "True"}
        File.WriteAllLines(Path.Combine(dir, "Email.txt"), values.Select(Function(v) If(v = "", "", Global.SendEmail.Crypto.Encrypt(v, key))).ToArray())
        Return dir
    End Function

    Private Shared Function StartProgram(ByVal dir As String) As Process
        Return Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(dir, "SendEmail.exe") & """") With {.UseShellExecute = False})
    End Function

    Private Shared Function StartSmtpReceiver() As Process
        Dim info As New ProcessStartInfo("python3", "-u -m smtpd -n -c DebuggingServer 127.0.0.1:25") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Dim receiver As Process = Process.Start(info)
        Threading.Thread.Sleep(1500)
        Return receiver
    End Function

    <Fact>
    Public Sub SendsTheMessageAndEnds()
        Dim dir As String = PrepareFolder("127.0.0.1")
        Dim receiver As Process = StartSmtpReceiver()
        Try
            Dim program As Process = StartProgram(dir)
            Assert.True(program.WaitForExit(60000), "SendEmail did not end after sending")
        Finally
            receiver.Kill()
        End Try
        Dim received As String = receiver.StandardOutput.ReadToEnd()
        Assert.Contains("Subject: Logins exceeded", received)
        ' The body comes through with its accented letter, base64 in UTF-8.
        Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(Body)), received)
        Assert.Contains("Email has been sent successfully!", File.ReadAllText(Path.Combine(dir, "SendEmail.log")))
    End Sub

    <Fact>
    Public Sub RefusesWhatItCannotSendAndEnds()
        ' An empty host fails validation; an address the mail classes refuse fails the send.
        For Each c As String() In {({"", "client@example.com", "Invalid Host Name"}), ({"127.0.0.1", "client@example.com@x", "Unable to send email"})}
            Dim dir As String = PrepareFolder(c(0), c(1))
            Dim program As Process = StartProgram(dir)
            Assert.True(program.WaitForExit(60000), "SendEmail did not end after refusing")
            Dim log As String = File.ReadAllText(Path.Combine(dir, "SendEmail.log"))
            Assert.Contains(c(2), log)
            Assert.DoesNotContain("sent successfully", log)
        Next
    End Sub

End Class
