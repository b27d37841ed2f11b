' The client's Crypto holds one shared cipher, so the tests encrypt one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' A share laid out as the console builds it, and Logins.exe started from it as a logon starts it.
Friend Module ClientShare

    Friend Const PolicyKey As String = "YOUR_ENCRYPTION_KEY"
    Friend Const ConsoleKey As String = "ENCRYPTION_KEY_PLACEHOLDER"
    Friend Const RmtKey As String = "jarkj;8923#$98234skdbfamjknh"

    Friend Function PrepareShare() As String
        Dim share As String = Path.Combine(Path.GetTempPath(), "llshare-" & Guid.NewGuid().ToString("N"))
        For Each folder As String In {"Ini/Users", "Ini/Groups", "Ini/Email", "Data/ComputerInfo", "Data/Logins", "Data/Policy", "Data/Remote", "Data/Logs", "Sounds", "Languages"}
            Directory.CreateDirectory(Path.Combine(share, folder))
        Next
        For Each program As String In {"Logins.exe", "MySql.Data.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program), Path.Combine(share, program))
        Next
        File.WriteAllLines(Path.Combine(share, "dmn-setup.dmn"), {Crypto.Encrypt(share, ConsoleKey), Crypto.Encrypt("localhost", ConsoleKey)})
        Return share
    End Function

    ' alice's policy in the line order of the console's SaveSettings (line N holds dbN, blank
    ' where the console writes none); changes replace lines by number.
    Friend Sub WritePolicy(ByVal share As String, ByVal limit As String, ByVal ParamArray changes() As Object)
        Dim values As String() = ({"localhost", limit, "1", "Force LogOff", "False", "ToneDefault", "False", "False", "30", "Minutes", "Force LogOff", "False", "5:00 PM"}).
            Concat(Enumerable.Repeat("False", 7)).Concat({"Force LogOff", "False", "False", "False", "True", "True", "True", "False", "", "", "", "", "False", "False", "False", "False", "False", "",
            share, "", "TRIAL", "", "True", "30", "False", "5", "", "", "", "", "5", "00", "PM", "", "False", "ToneDefault", "False", "False", "ToneDefault", "False", "", "", "",
            "True", "True", "60", "English", "PASSWORD", "False", "True", "False", "False", "True", "False"}).ToArray()
        For i As Integer = 0 To changes.Length - 1 Step 2
            values(CInt(changes(i)) - 1) = CStr(changes(i + 1))
        Next
        Dim lines As String() = values.Select(Function(v) If(v = "", "", Crypto.Encrypt(v, PolicyKey))).ToArray()
        lines(40) = Crypto.Encrypt(Date.Now.Date.AddDays(30).ToString(), ConsoleKey)
        lines(67) = Crypto.Encrypt(Crypto.Encrypt("secret", ConsoleKey), PolicyKey)
        File.WriteAllLines(Path.Combine(share, "Ini/Users/alice.ini"), lines)
    End Sub

    ' A command queued for a computer as the console's CreateRemoteEnforcement writes it.
    Friend Sub QueueCommand(ByVal share As String, ByVal computer As String, ByVal order As String)
        File.WriteAllLines(Path.Combine(share, "Data/Remote/" & computer & ".rmt"), {Crypto.Encrypt("M329J20218KWOIDJFEIWTL", RmtKey), Crypto.Encrypt("Remote Enforcement", RmtKey), Crypto.Encrypt(order, RmtKey), "", "", "", "", "", "", ""})
        File.WriteAllLines(Path.Combine(share, "Data/Remote/" & computer & ".one"), {"File Checker File", "From Remote Exe", "AB38X98ASIFJEI3278"})
    End Sub

    Friend Function StartClient(ByVal share As String, Optional ByVal user As String = "alice") As Process
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(share, "Logins.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = share}
        info.EnvironmentVariables("USER") = user
        info.EnvironmentVariables("STUB_LOG") = Path.Combine(share, "stub.log")
        Return Process.Start(info)
    End Function

    ' The file's text once it contains text, or what it holds when the program ends or a minute passes.
    Friend Function WaitFor(ByVal file As String, ByVal text As String, ByVal program As Process) As String
        For waited As Integer = 0 To 60000 Step 250
            If IO.File.Exists(file) AndAlso IO.File.ReadAllText(file).Contains(text) Then Return IO.File.ReadAllText(file)
            If program.HasExited Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    Friend Sub EndClient(ByVal program As Process)
        If Not program.HasExited Then program.Kill()
    End Sub

End Module
