' A8-A13: sub-servers, logged-in computers, remote commands, computer info, logs and the client
' count, clicked in Form1 after the licence gate (trial) and the setup wizard, over a share holding
' what the client writes when bob logs on at two computers.
Public Class RemoteAndLogsTests
    Inherits MarshalByRefObject

    Private Shared ReadOnly AppDir As String = AppDomain.CurrentDomain.BaseDirectory
    Private Const RmtKey As String = "jarkj;8923#$98234skdbfamjknh"
    Private Const MsgKey As String = "ENCRYPTION_KEY_PLACEHOLDER"
    Private main As Form1
    Private share As String = AppDir & "share"
    Private pcs() As String = {"pc1-" & Guid.NewGuid().ToString("N").Substring(0, 8), "pc2-" & Guid.NewGuid().ToString("N").Substring(0, 8)}

    ' The trial, then the wizard (and, with a database, the wizard again for it and a restart of
    ' the console), then bob's two logins as the client records them, bob selected in the users.
    Private Sub OpenConsole(ByVal withDatabase As Boolean)
        Directory.CreateDirectory(AppDir & "ClientInstallFiles")
        Directory.CreateDirectory(AppDir & "Sounds")
        For Each f As String In {"Sounds/ToneDefault.wav", "ClientInstallFiles/RunLogins.exe", "ClientInstallFiles/Logins.exe", "ClientInstallFiles/SendEmail.exe", "ClientInstallFiles/MySql.Data.dll"}
            If Not File.Exists(AppDir & f) Then File.WriteAllText(AppDir & f, "")
        Next
        Registry.LocalMachine.CreateSubKey(LicenceKey).DeleteValue("L-Int4", False)
        StartConsole()
        Dim wiz As Wizard = Shown(Of Wizard)()
        wiz.DomainData.Text = Environment.MachineName
        wiz.ShareData.Text = share
        wiz.WizardPasswordData.Text = "secret"
        wiz.FinishBtn.PerformClick()
        main = Shown(Of Form1)()
        If withDatabase Then
            main.SetupWizardToolStripMenuItem.PerformClick()
            wiz = Shown(Of Wizard)()
            wiz.DatabaseChk.Checked = True
            wiz.DBServerIP.Text = "localhost"
            wiz.DBName.Text = "limitlogins"
            wiz.DBUser.Text = "limitlogins"
            wiz.DBPass.Text = "limitlogins"
            wiz.DBSaveBtn.PerformClick()
            wiz.CancelBtn.PerformClick()
            main.Close()
            StartConsole()
            main = Shown(Of Form1)()
        End If
        For Each pc As String In pcs
            RecordLogin(pc)
        Next
        main.UserNameLst.Items.Add("bob").Selected = True
        ClickUserList(True)
    End Sub

    Private Sub StartConsole()
        Dim gate As New StarterForm
        gate.Show()
        Wait()
        Shown(Of Register)().TrialBtn.PerformClick()
    End Sub

    ' The form once the program has it open (within 20 s).
    Private Function Shown(Of F As Form)() As F
        For waited As Integer = 0 To 20000 Step 250
            Wait(250)
            If OpenForm(Of F)() IsNot Nothing AndAlso OpenForm(Of F)().Visible Then Exit For
        Next
        Wait(500)
        Return OpenForm(Of F)()
    End Function

    ' As the client's AddLoginToServer: a computerinfo row, or Logins\bob\<pc>.lgn and the
    ' computer's ComputerInfo\<pc>.lgn (one value a line).
    Private Sub RecordLogin(ByVal pc As String)
        Dim values() As String = {pc, "bob", "10.0.0.2", Now.AddHours(-1).ToString, Now.ToString, "Linux", "2048", "8192", "SER1", "True", "4096", "True", "60", "True", "3.0"}
        If CheckIfDB() = True Then
            Using cn As New MySqlConnection(MySQL.LoadDBSettings())
                Dim cmd As New MySqlCommand("INSERT INTO computerinfo VALUES (null,@c,@u,@d,'1',@ip,@t1,@t2,@os,@free,@total,@serial,@admin,@ram,@auto,@secs,@reload,@ver,'sales')", cn)
                For Each p As String() In {({"@c", pc}), ({"@u", "bob"}), ({"@d", Environment.MachineName}), ({"@ip", values(2)}), ({"@t1", values(3)}), ({"@t2", values(4)}), ({"@os", values(5)}), _
                        ({"@free", values(6)}), ({"@total", values(7)}), ({"@serial", values(8)}), ({"@admin", values(9)}), ({"@ram", values(10)}), ({"@auto", values(11)}), ({"@secs", values(12)}), _
                        ({"@reload", values(13)}), ({"@ver", values(14)})}
                    cmd.Parameters.AddWithValue(p(0), p(1))
                Next
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Else
            Directory.CreateDirectory(share & "/Data/Logins/bob")
            File.WriteAllText(share & "/Data/Logins/bob/" & pc & ".lgn", "Do not delete!" & vbCrLf)
            File.WriteAllLines(share & "/Data/ComputerInfo/" & pc & ".lgn", values)
        End If
    End Sub

    ' Removes the computerinfo rows RecordLogin added.
    Private Sub Forget()
        Using cn As New MySqlConnection(MySQL.LoadDBSettings())
            Dim cmd As New MySqlCommand("DELETE FROM computerinfo WHERE ComputerName=@c0 OR ComputerName=@c1", cn)
            cmd.Parameters.AddWithValue("@c0", pcs(0))
            cmd.Parameters.AddWithValue("@c1", pcs(1))
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Names(ByVal lst As ListView) As String()
        Return lst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray
    End Function

    ' Opens the tab pages holding this control, as the user does before using it.
    Private Sub ShowTab(ByVal ctl As Control)
        Do Until ctl Is Nothing
            If TypeOf ctl Is TabPage Then CType(ctl.Parent, TabControl).SelectedTab = ctl
            ctl = ctl.Parent
        Loop
        Wait(300)
    End Sub

    ' A click on a header of the log list, as the user sorts by that column.
    Private Sub ClickLogColumn(ByVal column As Integer)
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.LogList, {New ColumnClickEventArgs(column)})
    End Sub

    Private Sub SelectComputers(ByVal ParamArray wanted() As String)
        For Each item As ListViewItem In main.ComputersLst.Items
            item.Selected = wanted.Contains(item.Text)
        Next
    End Sub

    Private Sub AddSub(ByVal name As String)
        main.AddSubServerBtn.PerformClick()
        Dim add As AddSubServer = OpenForm(Of AddSubServer)()
        add.NameOfSubData.Text = name
        add.ServerShareData.Text = AppDir & "sub"
        add.AddServerBtn.PerformClick()
        add.Close()
    End Sub

    ' A8 in the domain's database mode: the sub-server added in AddSubServer is listed (one whose
    ' settings file cannot be written is refused), switching to it works from its own share (a
    ' file share), a start after its file is gone opens on Default, and removing it goes back to
    ' Default.
    Public Function SubServer() As String()
        OpenConsole(True)
        Directory.CreateDirectory(AppDir & "sub")
        Answer("OK", "Sub-Server Not Saved")
        AddSub("Lab 2/East")
        AddSub("Lab2")
        main.SubServerCmbo.SelectedItem = "Lab2"
        Dim switched() As String = {String.Join(",", main.SubServerCmbo.Items.Cast(Of String)), Directory.Exists(AppDir & "sub/Data/Policy"), main.DirectoryData.Text, main.DirectoryLbl.Text, CheckIfDB() = True}
        main.Close()
        File.Delete(AppDir & "Ini/SubServers/" & Environment.MachineName & "/Lab2.sub")
        StartConsole()
        main = Shown(Of Form1)()
        switched = switched.Concat({main.SubServerCmbo.Text}).ToArray
        AddSub("Lab2")
        main.SubServerCmbo.SelectedItem = "Lab2"
        Answer("Yes")
        main.RemoveSubServerBtn.PerformClick()
        Forget()
        Return switched.Concat({File.Exists(AppDir & "Ini/SubServers/" & Environment.MachineName & "/Lab2.sub"), String.Join(",", main.SubServerCmbo.Items.Cast(Of String)), _
                                main.SubServerCmbo.Text, main.DirectoryData.Text, CheckIfDB() = True}).ToArray
    End Function

    <Fact>
    Public Sub SubServerIsAddedSwitchedToAndRemoved()
        Dim folder As String = Nothing
        Dim seen() As String = Start(Of RemoteAndLogsTests)(folder).SubServer()
        Assert.Equal({"Default,Lab2", "True", Path.Combine(folder, "sub"), "Directory", "False", "Default", "False", "Default", "Default", Path.Combine(folder, "share"), "True"}, seen)
    End Sub

    ' A9 with share files: bob's two computers are listed and counted, and the selected one's info
    ' (A11) exported; clearing it removes its records.
    Public Function LoggedIn() As String()
        OpenConsole(False)
        Dim listed As String = String.Join(",", Names(main.ComputersLst)) & " " & main.TotalComputersData.Text
        SelectComputers(pcs(0))
        ShowTab(main.ComputerInfoLst)
        main.SelectedComputersOptn.Checked = True
        main.LoadComputerInfoBtn.PerformClick()
        ExportListViewToCSV(AppDir & "selected.csv", main.ComputerInfoLst)
        listed &= " " & File.ReadAllText(AppDir & "selected.csv").Contains("""" & pcs(0) & """,""bob"",""10.0.0.2""")
        Answer("Yes")
        main.RemoveComputerConnectionBtn.PerformClick()
        main.RefreshComputerList.PerformClick()
        Return {listed, String.Join(",", Names(main.ComputersLst)), File.Exists(share & "/Data/Logins/bob/" & pcs(0) & ".lgn"), File.Exists(share & "/Data/ComputerInfo/" & pcs(0) & ".lgn")}
    End Function

    <Fact>
    Public Sub LoggedInComputersAreListedAndOneCleared()
        Dim inApp As RemoteAndLogsTests = Start(Of RemoteAndLogsTests)(Nothing)
        Dim seen() As String = inApp.LoggedIn()
        Assert.Equal({String.Join(",", inApp.pcs) & " 2 True", inApp.pcs(1), "False", "False"}, seen)
    End Sub

    ' A10 with share files: a log off, a message and a remote execute queued for both computers,
    ' read back as the client reads them, and a remote connection through the stored program.
    Public Function Remote(ByVal stubLog As String) As String()
        OpenConsole(False)
        SelectComputers(pcs)
        Answer("Yes")
        main.RemoteLogoutBtn.PerformClick()
        Dim rmt As String = share & "/Data/Remote/" & pcs(1)
        Dim logOff As String = Crypto.Decrypt(File.ReadAllLines(rmt & ".rmt")(2), RmtKey)
        ShowTab(main.MessageToClientTxt)
        main.MessageToClientTxt.Text = "Please log off"
        main.SendMessageCmd.PerformClick()
        ShowTab(main.RemoteExecuteData)
        main.RemoteExecuteData.Text = "notepad.exe"
        main.RunAsAdminOptn.Checked = True
        main.RemoteUserData.Text = "admin"
        main.RemotePassData.Text = "pw"
        main.RemoteDomainData.Text = "CORP"
        main.ExecuteACmdBtn.PerformClick()
        Dim execute() As String = File.ReadAllLines(rmt & ".rmt").Take(7).Select(Function(l) Crypto.Decrypt(l, RmtKey)).ToArray
        main.SetTheRemoteApplicationPathToolStripMenuItem.PerformClick()
        Dim connect As AddRemoteConnection = OpenForm(Of AddRemoteConnection)()
        connect.RemoteConnectLocationData.Text = "mstsc.exe /v:"
        connect.OKBtn.PerformClick()
        Environment.SetEnvironmentVariable("STUB_LOG", stubLog)
        main.RemoteConnectBtn.PerformClick()
        Wait(2000)
        ' Mono keeps this per-user setting outside MONO_REGISTRY_PATH, shared by every run.
        DeleteSetting("Settings", "Preferences", "RemoteConnection")
        Dim seen() As String = {logOff, File.Exists(rmt & ".one"), Crypto.Decrypt(File.ReadAllLines(share & "/Data/Remote/Message" & pcs(0) & ".rmt")(8), MsgKey)}
        Dim connected() As String = {File.ReadAllText(stubLog).Contains("mstsc.exe /v:" & pcs(0)) And File.ReadAllText(stubLog).Contains("mstsc.exe /v:" & pcs(1))}
        Return seen.Concat(execute).Concat(connected).ToArray
    End Function

    <Fact>
    Public Sub RemoteCommandsAreQueuedAndConnectStartsTheStoredProgram()
        Dim stubLog As String = Path.GetTempFileName()
        Dim seen() As String = Start(Of RemoteAndLogsTests)(Nothing).Remote(stubLog)
        Assert.Equal({"LogOff", "True", "Please log off", "M329J20218KWOIDJFEIWTL", "Remote Execute", "notepad.exe", "True", "admin", "pw", "CORP", "True"}, seen)
    End Sub

    ' A11 in database mode: Load Info lists every computer of the domain; the export writes them.
    Public Function Info() As String()
        OpenConsole(True)
        ShowTab(main.ComputerInfoLst)
        main.AllComputersOptn.Checked = True
        main.LoadComputerInfoBtn.PerformClick()
        Dim mine = main.ComputerInfoLst.Items.Cast(Of ListViewItem).Where(Function(i) pcs.Contains(i.Text)).OrderBy(Function(i) i.Text).ToList
        ExportListViewToCSV(AppDir & "info.csv", main.ComputerInfoLst)
        Dim csv As String = File.ReadAllText(AppDir & "info.csv")
        Forget()
        Return {mine.Count, mine(0).SubItems(1).Text, mine(0).SubItems(10).Text, csv.Contains("""" & pcs(1) & """,""bob"",""10.0.0.2""")}
    End Function

    <Fact>
    Public Sub ComputerInfoIsLoadedAndExported()
        Dim seen() As String = Start(Of RemoteAndLogsTests)(Nothing).Info()
        Assert.Equal({"2", "bob", "4,096 MB", "True"}, seen)
    End Sub

    ' A12 with share files: the log lines the client wrote are loaded, sorted by the Date column
    ' and exported.
    Public Function Logs() As String()
        OpenConsole(False)
        File.WriteAllLines(share & "/Data/Logins.log", {"bob," & pcs(0) & ",dom,9:00 AM,12/03/2026,12345,Login,sales", "bob," & pcs(0) & ",dom,9:00 AM,11/30/2026,12346,Login,sales", _
                                                        "bob," & pcs(1) & ",dom,8:00 AM,01/02/2027,12347,Logout,sales"})
        ShowTab(main.LogList)
        main.LogRefreshBtn.PerformClick()
        ClickLogColumn(4)
        ExportListViewToCSV(AppDir & "logs.csv", main.LogList)
        Return {String.Join(",", main.LogList.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(4).Text)), File.ReadAllLines(AppDir & "logs.csv")(3)}
    End Function

    <Fact>
    Public Sub LogsAreLoadedSortedByDateAndExported()
        Dim inApp As RemoteAndLogsTests = Start(Of RemoteAndLogsTests)(Nothing)
        Dim seen() As String = inApp.Logs()
        Assert.Equal({"11/30/2026,12/03/2026,01/02/2027", """bob"",""" & inApp.pcs(1) & """,""dom"",""8:00 AM"",""01/02/2027"",""12347"",""Logout"",""sales"","}, seen)
    End Sub

    ' A12 in database mode: one selected log row is deleted; after a sort by the Computer column,
    ' Refresh lists every row with its eight columns; then all of the domain's rows are deleted.
    Public Function LogDelete() As String()
        OpenConsole(True)
        Dim user As String = "u" & pcs(0)
        For Each day As String In {"2026-12-03 10:00:00", "2026-11-30 09:00:00", "2027-01-02 08:00:00"}
            Using cn As New MySqlConnection(MySQL.LoadDBSettings())
                Dim cmd As New MySqlCommand("INSERT INTO logfiles VALUES (null,@u,@c,@d,'9:00 AM',@day,'12345','Login','sales')", cn)
                cmd.Parameters.AddWithValue("@u", user)
                cmd.Parameters.AddWithValue("@c", pcs(0))
                cmd.Parameters.AddWithValue("@d", Environment.MachineName)
                cmd.Parameters.AddWithValue("@day", day)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
        Next
        ShowTab(main.LogList)
        main.LogRefreshBtn.PerformClick()
        Dim mine = main.LogList.Items.Cast(Of ListViewItem).Where(Function(i) i.Text = user).ToList
        main.LogList.SelectedItems.Clear()
        mine(1).Selected = True
        Answer("Yes")
        main.DeleteSelectedLogFilesBtn.PerformClick()
        Dim countQuery As String = "SELECT * FROM logfiles WHERE Domain='" & MySqlHelper.EscapeString(Environment.MachineName) & "' AND User='" & user & "'"
        Dim left() As String = {MySQL.MySQLCountRowsInQuery(countQuery & " AND Date='2026-11-30 09:00:00'"), MySQL.MySQLCountRowsInQuery(countQuery), main.LogList.Items.Cast(Of ListViewItem).Count(Function(i) i.Text = user)}
        ClickLogColumn(1)
        main.LogRefreshBtn.PerformClick()
        Dim whole As Boolean = main.LogList.Items.Count = MySQL.MySQLCountRowsInQuery("SELECT * FROM logfiles") And main.LogList.Items.Cast(Of ListViewItem).All(Function(i) i.SubItems.Count = 8)
        Answer("Yes")
        main.DeleteAllLogFilesBtn.PerformClick()
        Forget()
        Return left.Concat({whole.ToString, MySQL.MySQLCountRowsInQuery(countQuery).ToString}).ToArray
    End Function

    <Fact>
    Public Sub SelectedThenAllLogRowsAreDeleted()
        Dim seen() As String = Start(Of RemoteAndLogsTests)(Nothing).LogDelete()
        Assert.Equal({"0", "2", "2", "True", "0"}, seen)
    End Sub

    ' A13 with share files: the client count adds the policies of the domain's share and of its
    ' sub-server's share; a shown limit below the count turns saving off.
    Public Function ClientCount() As String()
        OpenConsole(False)
        Directory.CreateDirectory(AppDir & "sub")
        main.AddSubServerBtn.PerformClick()
        Dim add As AddSubServer = OpenForm(Of AddSubServer)()
        add.NameOfSubData.Text = "Lab2"
        add.ServerShareData.Text = AppDir & "sub"
        add.AddServerBtn.PerformClick()
        add.Close()
        For Each ply As String In {share & "/Data/Policy/bob.ply", share & "/Data/Policy/alice.ply", AppDir & "sub/Data/Policy/carol.ply"}
            File.WriteAllText(ply, Now.ToString)
        Next
        main.RefreshLicenseBtn.PerformClick()
        Dim unlimited() As String = {main.NumberOfClientsData.Text, main.OverCALLimit}
        main.MaxAllowedData.Text = "2"
        main.RefreshLicenseBtn.PerformClick()
        Return unlimited.Concat({main.OverCALLimit, main.SaveBtn.Enabled, main.SaveToolStripMenuItem.Enabled}).ToArray
    End Function

    <Fact>
    Public Sub ClientCountCoversEveryShareAndFlagsAnExcess()
        Dim seen() As String = Start(Of RemoteAndLogsTests)(Nothing).ClientCount()
        Assert.Equal({"3", "False", "True", "False", "False"}, seen)
    End Sub
End Class
