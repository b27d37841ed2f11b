' C2-C5 and C8 in a client running from the share.
Public Class TimerJobsTests

    Private ReadOnly computer As String = Environment.MachineName.ToLower()

    <Fact>
    Public Sub TimeRestrictionIsEnforced()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1", 8, "True", 9, "2", 10, "Seconds", 11, "Force Suspend", 70, "False")
        Dim program As Process = StartClient(share)
        Dim actions As String
        Try
            actions = WaitFor(Path.Combine(share, "stub.log"), "rundll32.exe", program)
        Finally
            EndClient(program)
        End Try
        Assert.Contains("rundll32.exe powrprof.dll,SetSuspendState 0,1,0", actions)
        Assert.Contains(",TimeRestriction,alice", File.ReadAllText(Path.Combine(share, "Data/Logins.log")))
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn")), "a suspend that keeps the login removed it")
    End Sub

    <Fact>
    Public Sub ScheduledTimeIsEnforced()
        Do While Date.Now.Second > 40
            Threading.Thread.Sleep(1000)
        Loop
        Dim share As String = PrepareShare()
        WritePolicy(share, "1", 12, "True", 13, Date.Now.ToString("h:mm tt", CultureInfo.InvariantCulture), 14, "True", 15, "True", 16, "True", 17, "True", 18, "True", 19, "True", 20, "True", 21, "Force Hibernate", 70, "False")
        Dim program As Process = StartClient(share)
        Dim actions As String
        Try
            actions = WaitFor(Path.Combine(share, "stub.log"), "shutdown.exe", program)
        Finally
            EndClient(program)
        End Try
        Assert.Contains("shutdown.exe /h", actions)
        Assert.Contains(",ScheduledTime,alice", File.ReadAllText(Path.Combine(share, "Data/Logins.log")))
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn")), "a hibernation that keeps the login removed it")
    End Sub

    <Fact>
    Public Sub ReloadTakesTheChangedPolicyAndChecksIn()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1", 66, "2")
        Dim program As Process = StartClient(share)
        Dim info As String = Path.Combine(share, "Data/ComputerInfo/" & computer & ".lgn")
        Dim interval As String = ""
        Try
            WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,alice", program)
            WritePolicy(share, "1", 66, "3")
            For waited As Integer = 0 To 30000 Step 250
                If File.Exists(info) Then interval = File.ReadAllLines(info).ElementAtOrDefault(12)
                If interval = "3" Then Exit For
                Threading.Thread.Sleep(250)
            Next
        Finally
            EndClient(program)
        End Try
        Assert.Equal("3", interval)
    End Sub

    <Fact>
    Public Sub QueuedCommandIsCarriedOut()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1", 44, "1")
        Dim program As Process = StartClient(share)
        Dim actions As String
        Try
            WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,alice", program)
            QueueCommand(share, computer, "Reboot")
            actions = WaitFor(Path.Combine(share, "stub.log"), "shutdown.exe", program)
        Finally
            EndClient(program)
        End Try
        Assert.Contains("shutdown.exe /r /f /t 0", actions)
        Assert.False(File.Exists(Path.Combine(share, "Data/Remote/" & computer & ".rmt")))
    End Sub

    <Fact>
    Public Sub UnloadEndsTheClientAndRemovesItsLogin()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1", 44, "1")
        Dim program As Process = StartClient(share)
        Dim ended As Boolean
        Try
            WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,alice", program)
            QueueCommand(share, computer, "Unload")
            ended = program.WaitForExit(60000)
        Finally
            EndClient(program)
        End Try
        Assert.True(ended, "the client did not end")
        Assert.Contains(",Logout,alice", File.ReadAllText(Path.Combine(share, "Data/Logins.log")))
        Assert.False(File.Exists(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn")))
    End Sub

End Class
