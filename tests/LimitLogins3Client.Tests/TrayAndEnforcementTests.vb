' C6, C7 and C8 through the client's own forms in this process (share-file mode).
Public Class TrayAndEnforcementTests

    Private Shared ReadOnly Property MainFrm As MainFrm
        Get
            Return Global.LimitLogins3Client.My.MyProject.Forms.MainFrm
        End Get
    End Property

    Private Shared ReadOnly Property Enforcement As Enforcement
        Get
            Return Global.LimitLogins3Client.My.MyProject.Forms.Enforcement
        End Get
    End Property

    Private Shared Function LoggedInShare(ByVal ParamArray computers() As String) As String
        Dim share As String = PrepareShare()
        Directory.CreateDirectory(Path.Combine(share, "Data/Logins/alice"))
        For Each computer As String In computers
            File.WriteAllText(Path.Combine(share, "Data/Logins/alice/" & computer & ".lgn"), "Do not delete!")
        Next
        MainFrm.ServerShareData.Text = share
        MainFrm.str39ServerSharePath = share
        MainFrm.UserNameData.Text = "alice"
        MainFrm.ComputerNameData.Text = "pc1"
        Return share
    End Function

    <Fact>
    Public Sub TrayLogOffReachesMyOtherComputersOnly()
        Dim share As String = LoggedInShare("pc1", "pc2")
        MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW.PerformClick()
        Assert.False(File.Exists(Path.Combine(share, "Data/Remote/pc1.rmt")))
        Dim queued As String() = File.ReadAllLines(Path.Combine(share, "Data/Remote/pc2.rmt"))
        Assert.Equal("LogOff", Crypto.Decrypt(queued(2), RmtKey))
        Assert.True(File.Exists(Path.Combine(share, "Data/Remote/pc2.one")))
    End Sub

    ' alice's policy (Force Reboot, restart allowed, shut down not) read as at logon, then the
    ' dialog, whose countdown is set long.
    <Fact>
    Public Sub CancelTakesOnlyTheClientPassword()
        Dim share As String = LoggedInShare("pc2")
        WritePolicy(share, "1", 4, "Force Reboot", 26, "False", 27, "True")
        MainFrm.FinalGroupLst.Items.Add("alice").SubItems.AddRange({"", "Users"})
        FileFolderInOut.ReadClientFile("alice")
        MainFrm.str68Password = "secret"
        MainFrm.str3WarningTime = 60
        Enforcement.Show()
        Assert.Equal({"Force Reboot", "True", "False"}, {MainFrm.EnforcementData.Text, Enforcement.RemoteRestartBtn.Enabled.ToString, Enforcement.RemoteShutdownBtn.Enabled.ToString})
        Enforcement.SpecialEnforcementLbl.Text = "Startup"
        ' Remote log off with no computer chosen sends nothing, so it gives no leave to stay.
        Dim shown As String = ""
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "You may remain logged in.").ToList
                                     shown = box.Text
                                     box.Close()
                                 Next
                             End Sub
        tmr.Start()
        Enforcement.RemoteLogoutBtn.PerformClick()
        tmr.Stop()
        Assert.Equal("", shown)
        Assert.True(Enforcement.Visible)
        Enforcement.PasswordData.Text = "wrong"
        Enforcement.CancelBtn.PerformClick()
        Assert.True(Enforcement.Visible)
        Enforcement.PasswordData.Text = "secret"
        Enforcement.CancelBtn.PerformClick()
        Assert.False(Enforcement.Visible)
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/pc1.lgn")))
    End Sub

    ' C5: a remote order's dialog, with restarts allowed, is no startup: no remote button is left
    ' to keep this login.
    <Fact>
    Public Sub RemoteOrderLeavesNoRemoteButtons()
        Dim share As String = LoggedInShare("pc1", "pc2")
        MainFrm.str43EnableRemoteCmds = True
        MainFrm.str27SendRestart = "True"
        QueueCommand(share, "pc1", "Reboot")
        FileFolderInOut.RemoteExeFile()
        Dim state As String() = {Enforcement.SpecialEnforcementLbl.Text, Enforcement.RemoteRestartBtn.Enabled.ToString}
        Enforcement.Close()
        Assert.Equal({"Force Reboot", "False"}, state)
    End Sub

    <Fact>
    Public Sub SuspendRemovesThisLoginAndMarksTheHibernation()
        Dim share As String = LoggedInShare("pc1", "pc2")
        MainFrm.str70SuspendRemoveConnection = True
        MainFrm.HibernationStarted = False
        GetType(MainFrm).GetMethod("PowerModeChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(MainFrm, {Nothing, New Microsoft.Win32.PowerModeChangedEventArgs(Microsoft.Win32.PowerModes.Suspend)})
        Assert.True(MainFrm.HibernationStarted)
        Assert.False(File.Exists(Path.Combine(share, "Data/Logins/alice/pc1.lgn")))
        Assert.True(File.Exists(Path.Combine(share, "Data/Logins/alice/pc2.lgn")))
    End Sub

End Class
