' A14-A18: the console's dialogs, opened from Form1's menu or button after the licence gate (trial)
' and the setup wizard, over the Languages and Help folders the build lays beside the console.
Public Class DialogsTests
    Inherits MarshalByRefObject

    Private Shared ReadOnly AppDir As String = AppDomain.CurrentDomain.BaseDirectory
    ' The client's key for the e-mail settings (002 FileFolderInOut.MessagesAndEmail).
    Private Const ClientEmailKey As String = "CHANGE_ME_CRYPTO_PASSPHRASE"
    Private main As Form1

    Private Sub Open(ByVal bin As String)
        For Each folder As String In {"Languages", "Help"}
            Directory.CreateDirectory(AppDir & folder)
            For Each f As String In Directory.GetFiles(Path.Combine(bin, folder))
                File.Copy(f, Path.Combine(AppDir & folder, Path.GetFileName(f)), True)
            Next
        Next
        main = FirstRun(AppDir & "share", "localhost")
    End Sub

    ' As the program starts again: the gate, the trial, Form1's load.
    Private Sub Restart()
        main.Close()
        Dim gate As New StarterForm
        gate.Show()
        Wait()
        OpenForm(Of Register)().TrialBtn.PerformClick()
        Wait(1500)
        main = OpenForm(Of Form1)()
    End Sub

    Public Function EmailSetupJob(ByVal bin As String) As String()
        Open(bin)
        main.RemoteTab.SelectedIndex = 4 ' Email, where the button is
        main.ChangeEmailServerBtn.PerformClick()
        Dim dlg As EmailSetup = OpenForm(Of EmailSetup)()
        dlg.EmailServerData.Text = "smtp.limitlogins.local"
        dlg.EmailSenderData.Text = "alerts@limitlogins.local"
        dlg.EmailRecipientData.Text = "admin@limitlogins.local"
        dlg.SendAuthenticatedChk.Checked = True
        dlg.UserNameData.Text = "mailer"
        dlg.PasswordData.Text = "pw"
        dlg.EmailSaveBtn.PerformClick()
        dlg.Close()
        Restart()
        main.RemoteTab.SelectedIndex = 4
        main.ChangeEmailServerBtn.PerformClick()
        dlg = OpenForm(Of EmailSetup)()
        Dim saved As String = AppDir & "share/Ini/Email/Email.ini"
        Return {main.EmailServerData.Text, main.EmailToData.Text, main.EmailAuthData.Text, dlg.EmailSenderData.Text, dlg.UserNameData.Text, dlg.PasswordData.Text, _
                Crypto.Decrypt(ReadLine(saved, 1), ClientEmailKey), Crypto.Decrypt(ReadLine(saved, 6), ClientEmailKey)}
    End Function

    <Fact>
    Public Sub EmailSetupSavesWhatItShowsAndTheClientReads()
        Dim seen() As String = Start(Of DialogsTests)(Nothing).EmailSetupJob(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal({"smtp.limitlogins.local", "admin@limitlogins.local", "True", "alerts@limitlogins.local", "mailer", "pw", "smtp.limitlogins.local", "pw"}, seen)
    End Sub

    ' A language made from English.ini with two lines changed, chosen while the groups filter
    ' shows its fourth entry; then English again.
    Public Function LanguageJob(ByVal bin As String) As String()
        Open(bin)
        Dim lines() As String = File.ReadAllLines(AppDir & "Languages/English.ini")
        lines(0) = "Test"
        lines(30) = "Gruppen"
        File.WriteAllLines(AppDir & "Languages/Test.ini", lines)
        main.GroupsFilterCmbo.SelectedIndex = 3
        main.LanguageToolStripMenuItem.PerformClick()
        Dim frm As ChangeLanguageFrm = OpenForm(Of ChangeLanguageFrm)()
        Dim listed As String = String.Join(",", frm.LanguageBox.Items.Cast(Of String).OrderBy(Function(s) s))
        frm.LanguageBox.SelectedItem = "Test"
        frm.ChangeBtn.PerformClick()
        Dim test() As String = {listed, main.GroupsGrp.Text, main.GroupsFilterCmbo.Items.Count, main.GroupsFilterCmbo.Text, ReadLine(AppDir & "Language.ini", 1)}
        ' The view kept across the restart: the users filter, and the cached groups chosen as default.
        main.UsersFilterCmbo.SelectedIndex = 2
        Answer("Yes")
        main.CacheGroups.PerformClick()
        main.GroupsFilterCmbo.SelectedIndex = 0
        Restart()
        Dim restarted As String = main.GroupsGrp.Text & " " & main.GroupsFilterCmbo.SelectedIndex & " " & main.UsersFilterCmbo.SelectedIndex
        DeleteSetting("Settings", "OnExit")
        main.LanguageToolStripMenuItem.PerformClick()
        frm = OpenForm(Of ChangeLanguageFrm)()
        frm.LanguageBox.SelectedItem = "English"
        frm.ChangeBtn.PerformClick()
        Return test.Concat({restarted, main.GroupsGrp.Text, main.UsersFilterCmbo.Items.Count, File.Exists(AppDir & "Language.ini")}).ToArray
    End Function

    <Fact>
    Public Sub LanguageChangeRelabelsTheConsoleAndStaysAfterARestart()
        Dim seen() As String = Start(Of DialogsTests)(Nothing).LanguageJob(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal({"English,Test", "Gruppen", "4", "Show Only Cached Groups", "Test", "Gruppen 3 2", "Groups", "4", "False"}, seen)
    End Sub

    Public Function HelpJob(ByVal bin As String) As String()
        Open(bin)
        main.HelpToolStripMenuItem1.PerformClick()
        Dim hlp As Help = OpenForm(Of Help)()
        Dim shown() As String = {String.Join(",", hlp.HelpCombo.Items.Cast(Of String)), hlp.HelpRichText.Text.Split(vbLf)(0)}
        hlp.TempSaveName.Text = "Notes"
        hlp.SaveBtn.PerformClick()
        Return shown.Concat({String.Join(",", hlp.HelpCombo.Items.Cast(Of String).OrderBy(Function(s) s)), File.Exists(AppDir & "Help/Notes.rtf")}).ToArray
    End Function

    <Fact>
    Public Sub HelpShowsTheShippedTopicAndSavesANewOne()
        Dim seen() As String = Start(Of DialogsTests)(Nothing).HelpJob(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal({"Getting Started", "Getting Started", "Getting Started,Notes", "True"}, seen)
    End Sub

    Public Function AboutJob(ByVal bin As String) As String()
        Open(bin)
        main.AboutToolStripMenuItem.PerformClick()
        Dim box As About = OpenForm(Of About)()
        Return {box.ProductNameLbl.Text, box.VersionLbl.Text, GetType(Form1).Assembly.GetName.Version.ToString}
    End Function

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim seen() As String = Start(Of DialogsTests)(Nothing).AboutJob(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal({"LimitLogins3", "Version " & seen(2)}, seen.Take(2))
    End Sub

    ' The console runs as root, a member of Domain Admins in the directory stand-in.
    Public Function RestrictionsJob(ByVal bin As String) As String()
        Open(bin)
        main.GroupRestrictionsToolStripMenuItem.PerformClick()
        Dim dlg As RestrictUsers = OpenForm(Of RestrictUsers)()
        dlg.GroupCmbo.SelectedItem = "domain admins"
        dlg.RightsCmbo.SelectedItem = "Save Settings Only"
        dlg.AddBtn.PerformClick()
        dlg.SaveBtn.PerformClick()
        ' Opened again on a domain out of reach (nothing listens on 127.0.0.2), it still shows the
        ' saved row.
        main.DomainsCombo.Items.Add("127.0.0.2")
        main.DomainsCombo.SelectedItem = "127.0.0.2"
        Answer("OK", "Domain not found")
        main.GroupRestrictionsToolStripMenuItem.PerformClick()
        dlg = OpenForm(Of RestrictUsers)()
        Dim listed As Integer = dlg.AssignedRightsLst.Items.Count
        dlg.CancelBtn.PerformClick()
        main.DomainsCombo.SelectedIndex = 0
        ' A blank line ahead of the row, as an edit by hand may leave, keeps the restriction.
        File.WriteAllText(AppDir & "Ini/Restrictions.ini", vbCrLf & File.ReadAllText(AppDir & "Ini/Restrictions.ini"))
        Restart()
        Return {listed, File.ReadAllText(AppDir & "Ini/Restrictions.ini").Trim, main.GroupControlLevelLbl.Text, main.SaveBtn.Enabled, main.RemoteLogoutBtn.Enabled, _
                main.RemoveComputerConnectionBtn.Enabled, main.GroupRestrictionsToolStripMenuItem.Enabled}
    End Function

    <Fact>
    Public Sub GroupRestrictionLeavesOnlyItsFeatures()
        Dim seen() As String = Start(Of DialogsTests)(Nothing).RestrictionsJob(AppDomain.CurrentDomain.BaseDirectory)
        Assert.Equal({"1", "localhost,domain admins,Save Settings Only", "Save Settings Only", "True", "False", "False", "False"}, seen)
    End Sub
End Class
