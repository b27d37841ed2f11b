' C1: Logins.exe started from a share laid out as the console builds it, as the logon starts it.
Public Class LogonTests

    Private Const PolicyKey As String = "YOUR_ENCRYPTION_KEY"
    Private Const ConsoleKey As String = "ENCRYPTION_KEY_PLACEHOLDER"

    ' A share with dmn-setup.dmn and, when limit is given, alice's policy file in the line order
    ' of the console's SaveSettings (line N holds dbN; blank lines where the console writes none).
    Private Shared Function PrepareShare(ByVal limit As String) As String
        Dim share As String = Path.Combine(Path.GetTempPath(), "llshare-" & Guid.NewGuid().ToString("N"))
        For Each folder As String In {"Ini/Users", "Ini/Groups", "Ini/Email", "Data/ComputerInfo", "Data/Logins", "Data/Policy", "Data/Remote", "Data/Logs", "Sounds", "Languages"}
            Directory.CreateDirectory(Path.Combine(share, folder))
        Next
        For Each program As String In {"Logins.exe", "MySql.Data.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), Path.Combine(share, program))
        Next
        File.WriteAllLines(Path.Combine(share, "dmn-setup.dmn"), {Crypto.Encrypt(share, ConsoleKey), Crypto.Encrypt("localhost", ConsoleKey)})
        If limit Is Nothing Then Return share
        Dim values As String() = ({"localhost", limit, "1", "Force LogOff", "False", "ToneDefault", "False", "False", "30", "Minutes", "Force LogOff", "False", "5:00 PM"}).
            Concat(Enumerable.Repeat("False", 7)).Concat({"Force LogOff", "False", "False", "False", "True", "True", "True", "False", "", "", "", "", "False", "False", "False", "False", "False", "",
            share, "", "TRIAL", "", "True", "30", "False", "5", "", "", "", "", "5", "00", "PM", "", "False", "ToneDefault", "False", "False", "ToneDefault", "False", "", "", "",
            "True", "True", "60", "English", "PASSWORD", "False", "True", "False", "False", "True", "False"}).ToArray()
        Dim lines As String() = values.Select(Function(v) If(v = "", "", Crypto.Encrypt(v, PolicyKey))).ToArray()
        lines(40) = Crypto.Encrypt(Date.Now.Date.AddDays(30).ToString(), ConsoleKey)
        lines(67) = Crypto.Encrypt(Crypto.Encrypt("secret", ConsoleKey), PolicyKey)
        File.WriteAllLines(Path.Combine(share, "Ini/Users/alice.ini"), lines)
        Return share
    End Function

    Private Shared Function StartClient(ByVal share As String, ByVal stubLog As String) As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(share, "Logins.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = share}
        info.EnvironmentVariables("USER") = "alice"
        info.EnvironmentVariables("STUB_LOG") = stubLog
        Return Process.Start(info)
    End Function

    Private Shared Function WaitFor(ByVal file As String, ByVal text As String, ByVal program As Process) As String
        For waited As Integer = 0 To 60000 Step 250
            If IO.File.Exists(file) AndAlso IO.File.ReadAllText(file).Contains(text) Then Return IO.File.ReadAllText(file)
            If program.HasExited Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    <Fact>
    Public Sub FirstLogonIsAllowedAndRecorded()
        Dim share As String = PrepareShare("1")
        Dim stubLog As String = Path.Combine(share, "stub.log")
        Dim computer As String = Environment.MachineName.ToLower()
        Dim program As Process = StartClient(share, stubLog)
        Dim log As String
        Try
            log = WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,alice", program)
            Threading.Thread.Sleep(3000)
            Assert.False(program.HasExited, "the client ended at logon")
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
        Assert.Contains("alice," & computer & ",localhost,", log)
        Assert.DoesNotContain("LoginsExceeded", log)
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn")))
        Assert.Equal("alice", File.ReadAllLines(Path.Combine(share, "Data/ComputerInfo/" & computer & ".lgn"))(1))
        Assert.False(File.Exists(stubLog))
    End Sub

    <Fact>
    Public Sub LogonOverTheLimitIsEnforced()
        Dim share As String = PrepareShare("1")
        Dim stubLog As String = Path.Combine(share, "stub.log")
        Directory.CreateDirectory(Path.Combine(share, "Data/Logins/alice"))
        File.WriteAllText(Path.Combine(share, "Data/Logins/alice/otherpc.lgn"), "Do not delete!")
        Dim program As Process = StartClient(share, stubLog)
        Dim actions As String
        Try
            actions = WaitFor(stubLog, "shutdown.exe", program)
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
        Assert.Contains("shutdown.exe /l /f", actions)
        Assert.Contains(",LoginsExceeded,alice", File.ReadAllText(Path.Combine(share, "Data/Logins.log")))
    End Sub

    <Fact>
    Public Sub UserWithoutPolicyIsTurnedAway()
        Dim share As String = PrepareShare(Nothing)
        Dim program As Process = StartClient(share, Path.Combine(share, "stub.log"))
        Dim ended As Boolean = program.WaitForExit(60000)
        If Not ended Then program.Kill()
        Assert.True(ended, "the client stayed without a policy")
        Assert.False(Directory.Exists(Path.Combine(share, "Data/Logins/alice")))
    End Sub

End Class
