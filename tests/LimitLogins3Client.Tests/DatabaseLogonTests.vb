' C1 in database mode: the console's database choice beside Logins.exe on the share (Database.ini,
' the layout of its .dmn files), the policy a clientsettings row, against the MariaDB the test
' scripts start (database limitlogins on 127.0.0.1).
Public Class DatabaseLogonTests

    Private Const Connection As String = "Server=127.0.0.1;Port=3306;Database=limitlogins;User Id=limitlogins;Password=limitlogins"

    Private Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As String) As Object
        Using cn As New MySqlConnection(Connection), cmd As New MySqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' A share whose Database.ini points at the database, and a user policy row (limit 1, action
    ' Force Reboot, one-second warning) for a new user, whose name is returned; True switches on
    ' remote commands every second and the reload every two seconds.
    Private Shared Function PrepareDatabaseShare(ByRef share As String, ByVal polling As Boolean) As String
        share = PrepareShare()
        Dim user As String = "u" & Guid.NewGuid().ToString("N").Substring(0, 12)
        File.WriteAllLines(Path.Combine(share, "Database.ini"), {share, "True", Crypto.Encrypt("127.0.0.1", "SERVER_KEY_PLACEHOLDER"),
            Crypto.Encrypt("limitlogins", "NAME_KEY_PLACEHOLDER"), Crypto.Encrypt("limitlogins", "USER_KEY_PLACEHOLDER"), Crypto.Encrypt("limitlogins", "PASS_KEY_PLACEHOLDER"), Crypto.Encrypt("MySQL", "TYPE_KEY_PLACEHOLDER")})
        ' The check boxes are stored as 'True'/'False', as the console stores them.
        Dim boxes As String() = {"db5EnableSound", "db7LoopSound", "db8TimeResEnabled", "db12SchEnforce", "db14Sunday", "db15Monday", "db16Tuesday", "db17Wednesday", "db18Thursday",
            "db19Friday", "db20Saturday", "db22DisableClientIcon", "db23ClearConnections", "db24ViewADInfo", "db25SendLogOff", "db26SendShutdown", "db27SendRestart", "db28LockOutScreen",
            "db33SEmailLogin", "db34SEmailLogOut", "db35SEmailExceeded", "db36SEmailTimeRestriction", "db37SEmailSpecificTime", "db45AutomaticRemoteInterval",
            "db55TimeEnableSoundChk", "db57TimeLoopChk", "db58SchEnableSoundChk", "db60SchLoopChk", "db69WANEnabled",
            "db70SuspendRemoveConnection", "db71AfterClientAwakesEnforce", "db73RemoteSuspendEnabled", "db74SyncReloads", "db75PoolConnection"}
        Execute("INSERT INTO clientsettings (dbUserGroup, dbTypeOfUserGroup, db1DomainName, db2LimitOfLogins, db3WarningTime, db4LLEnforcement, db9AmountOfTime, db41DateOfExpire, " &
                "db44RemoteConnectionInterval, db46Priority, db66ReloadSettingsInterval, db67ClientLanguage, db68Password, db43EnableRemoteCmds, db64ReloadClientSettings, db65MessageEnabled, " & String.Join(", ", boxes) & ") " &
                "VALUES (@p0, 'User', 'localhost', '1', '1', 'Force Reboot', '30', @p1, '1', '5', '2', 'English', @p2, @p3, @p3, @p3" & String.Concat(Enumerable.Repeat(", 'False'", boxes.Length)) & ")",
                user, Crypto.Encrypt(Date.Now.Date.AddDays(30).ToString(), ConsoleKey), Crypto.Encrypt("secret", ConsoleKey), polling.ToString())
        Return user
    End Function

    Private Shared Sub RemoveRows(ByVal user As String)
        Execute("DELETE clientsettings, computerinfo, logfiles, policy FROM clientsettings LEFT JOIN computerinfo ON computerinfo.UserName=@p0 LEFT JOIN logfiles ON logfiles.User=@p0 " &
                "LEFT JOIN policy ON policy.UserName=@p0 WHERE clientsettings.dbUserGroup=@p0", user)
    End Sub

    <Fact>
    Public Sub LogonOverTheLimitIsRecordedAndEnforced()
        Dim share As String = Nothing
        Dim user As String = PrepareDatabaseShare(share, False)
        Execute("INSERT INTO computerinfo (ComputerName, UserName, DomainName, SessionID) VALUES ('otherpc', @p0, 'localhost', '1')", user)
        Dim program As Process = StartClient(share, user)
        Dim actions As String
        Try
            actions = WaitFor(Path.Combine(share, "stub.log"), "shutdown.exe", program)
        Finally
            EndClient(program)
        End Try
        Dim exceeded As Object = Execute("SELECT COUNT(*) FROM logfiles WHERE User=@p0 AND TypeOfLog='LoginsExceeded'", user)
        Dim counted As Object = Execute("SELECT COUNT(*) FROM policy WHERE UserName=@p0", user)
        RemoveRows(user)
        Assert.Contains("shutdown.exe /r /f /t 0", actions)
        Assert.Equal(1L, Convert.ToInt64(exceeded))
        Assert.Equal(1L, Convert.ToInt64(counted))
    End Sub

    ' C7 and C5 in this process in database mode (Database.ini where the client looks): the lockout
    ' list holds each of the user's computers, and a balloon's message waits in the database until
    ' the balloon is clicked.
    <Fact>
    Public Sub LockOutListAndBalloonMessageComeFromTheDatabase()
        Dim share As String = Nothing
        Dim user As String = PrepareDatabaseShare(share, False)
        Dim ini As String = Path.Combine(Global.LimitLogins3Client.My.MyProject.Application.Info.DirectoryPath, "Database.ini")
        Dim client = Global.LimitLogins3Client.My.MyProject.Forms
        Execute("INSERT INTO computerinfo (ComputerName, UserName, DomainName, SessionID) VALUES (@p0, @p0, 'localhost', '1'), ('otherpc', @p0, 'localhost', '1')", user)
        Execute("INSERT INTO remote (ComputerName, UserName, DomainName, TypeOfRemote, RemoteFile, AdminUser, AdminPass, AdminDomain) VALUES (@p0, 'admin', 'localhost', 'RemoteMessage', 'Hello', 'False', 'False', 'False')", user)
        File.Copy(Path.Combine(share, "Database.ini"), ini)
        Try
            client.MainFrm.dbSettingsHaveBeenSet = False
            client.MainFrm.UserNameData.Text = user
            client.MainFrm.ComputerNameData.Text = user
            client.MainFrm.str1DomainName = "localhost"
            client.MainFrm.str65MessageEnabled = True
            client.MainFrm.BalloonTipStop = False
            client.Enforcement.Show()
            Dim listed As String() = {client.Enforcement.ComputersLst.Items.Count.ToString, client.MainFrm.CurrentLoginsData.Text}
            client.Enforcement.Close()
            Assert.Equal({"2", "2"}, listed)
            FileFolderInOut.RemoteMessage()
            Assert.Equal(1L, Convert.ToInt64(Execute("SELECT COUNT(*) FROM remote WHERE ComputerName=@p0", user)))
            Assert.True(client.MainFrm.BalloonTipStop)
            GetType(MainFrm).GetMethod("SysTrayIcon_BalloonTipClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(client.MainFrm, {Nothing, EventArgs.Empty})
            Assert.Equal("Hello", client.Message.MessageTxt.Text)
            Assert.False(client.MainFrm.BalloonTipStop)
            Assert.Equal(0L, Convert.ToInt64(Execute("SELECT COUNT(*) FROM remote WHERE ComputerName=@p0", user)))
        Finally
            File.Delete(ini)
            client.MainFrm.dbSettingsHaveBeenSet = False
            client.Message.Close()
            client.MainFrm.SysTrayIcon.Visible = False
            RemoveRows(user)
        End Try
    End Sub

    ' C1's lookups in this process: a group's policy applies in its own domain only, and a
    ' terminal-server session's login row is written once, with its group, whose name holds a quote.
    <Fact>
    Public Sub PolicyLookupAndLoginRowKeepToDomainAndSession()
        Dim share As String = Nothing
        Dim user As String = PrepareDatabaseShare(share, False)
        Dim ini As String = Path.Combine(Global.LimitLogins3Client.My.MyProject.Application.Info.DirectoryPath, "Database.ini")
        Dim client = Global.LimitLogins3Client.My.MyProject.Forms
        Dim elsewhere As String = user & " accounting"
        Dim office As String = user & " director's office"
        Execute("INSERT INTO clientsettings (dbUserGroup, dbTypeOfUserGroup, db1DomainName, db46Priority) VALUES (@p0, 'Group', 'otherdomain', '7'), (@p1, 'Group', 'localhost', '9')", elsewhere, office)
        File.Copy(Path.Combine(share, "Database.ini"), ini)
        Try
            client.MainFrm.dbSettingsHaveBeenSet = False
            client.MainFrm.UserNameData.Text = user
            client.MainFrm.str1DomainName = "localhost"
            client.MainFrm.FinalGroupLst.Items.Clear()
            client.MainFrm.GroupsBelongingToLst.Items.AddRange({"", elsewhere, office})
            FileFolderInOut.FindAllEnabledGroups()
            Dim applied As String() = client.MainFrm.FinalGroupLst.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray()
            Assert.Equal({office, user}, applied)
            client.MainFrm.str40DateOfExpire1 = "True"
            FileFolderInOut.AddLoginToServer(user, "pc1")
            FileFolderInOut.AddLoginToServer(user, "pc1")
            Assert.Equal(1L, Convert.ToInt64(Execute("SELECT COUNT(*) FROM computerinfo WHERE UserName=@p0 AND AppliedGroup=@p1", user, office)))
            Assert.Equal(1L, Convert.ToInt64(Execute("SELECT COUNT(*) FROM computerinfo WHERE UserName=@p0", user)))
        Finally
            File.Delete(ini)
            client.MainFrm.dbSettingsHaveBeenSet = False
            client.MainFrm.str40DateOfExpire1 = Nothing
            client.MainFrm.GroupsBelongingToLst.Items.Clear()
            client.MainFrm.FinalGroupLst.Items.Clear()
            Execute("DELETE FROM clientsettings WHERE dbUserGroup IN (@p0, @p1)", elsewhere, office)
            RemoveRows(user)
        End Try
    End Sub

    ' C4 with the remote poll running: the login row keeps checking in.
    <Fact>
    Public Sub LoginKeepsCheckingIn()
        Dim share As String = Nothing
        Dim user As String = PrepareDatabaseShare(share, True)
        Dim program As Process = StartClient(share, user)
        Dim first As Object = Nothing
        Dim latest As Object = Nothing
        Try
            For waited As Integer = 0 To 30000 Step 500
                latest = Execute("SELECT CurrentCheckinTime FROM computerinfo WHERE UserName=@p0", user)
                If first Is Nothing Then first = latest
                If latest IsNot Nothing AndAlso Not latest.Equals(first) Then Exit For
                Threading.Thread.Sleep(500)
            Next
        Finally
            EndClient(program)
            RemoveRows(user)
        End Try
        Assert.NotNull(first)
        Assert.NotEqual(first, latest)
    End Sub

End Class
