' C1: Logins.exe started from a share laid out as the console builds it, as the logon starts it.
Public Class LogonTests

    <Fact>
    Public Sub FirstLogonIsAllowedAndRecorded()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1")
        Dim computer As String = Environment.MachineName.ToLower()
        Dim program As Process = StartClient(share)
        Dim log As String
        Try
            log = WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,alice", program)
            Threading.Thread.Sleep(3000)
            Assert.False(program.HasExited, "the client ended at logon")
        Finally
            EndClient(program)
        End Try
        Assert.Contains("alice," & computer & ",localhost,", log)
        Assert.DoesNotContain("LoginsExceeded", log)
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn")))
        Assert.Equal("alice", File.ReadAllLines(Path.Combine(share, "Data/ComputerInfo/" & computer & ".lgn"))(1))
        Assert.False(File.Exists(Path.Combine(share, "stub.log")))
    End Sub

    <Fact>
    Public Sub LogonOverTheLimitIsEnforced()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1")
        Directory.CreateDirectory(Path.Combine(share, "Data/Logins/alice"))
        File.WriteAllText(Path.Combine(share, "Data/Logins/alice/otherpc.lgn"), "Do not delete!")
        Dim program As Process = StartClient(share)
        Dim actions As String
        Try
            actions = WaitFor(Path.Combine(share, "stub.log"), "shutdown.exe", program)
        Finally
            EndClient(program)
        End Try
        Assert.Contains("shutdown.exe /l /f", actions)
        Assert.Contains(",LoginsExceeded,alice", File.ReadAllText(Path.Combine(share, "Data/Logins.log")))
    End Sub

    ' The console names a group's policy file in lower case (Ini/Groups/sales.ini); the directory
    ' says "Sales".
    <Fact>
    Public Sub GroupPolicySavedByTheConsoleAppliesToAMember()
        Dim share As String = PrepareShare()
        WritePolicy(share, "1")
        File.Move(Path.Combine(share, "Ini/Users/alice.ini"), Path.Combine(share, "Ini/Groups/sales.ini"))
        Dim program As Process = StartClient(share, "bob")
        Try
            Assert.Contains(",Login,sales", WaitFor(Path.Combine(share, "Data/Logins.log"), ",Login,sales", program))
        Finally
            EndClient(program)
        End Try
    End Sub

    <Fact>
    Public Sub UserWithoutPolicyIsTurnedAway()
        Dim share As String = PrepareShare()
        Dim program As Process = StartClient(share)
        Dim ended As Boolean = program.WaitForExit(60000)
        EndClient(program)
        Assert.True(ended, "the client stayed without a policy")
        Assert.False(Directory.Exists(Path.Combine(share, "Data/Logins/alice")))
    End Sub

End Class
