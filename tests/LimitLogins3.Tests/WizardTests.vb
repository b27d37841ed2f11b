Imports LimitLogins3

' A2/A3: a first run goes through the trial to the setup wizard, which saves the domain, share,
' client password and (opened again from Form1) the database, then Form1 works from them.
Public Class WizardTests
    Inherits MarshalByRefObject

    Private Shared ReadOnly AppDir As String = AppDomain.CurrentDomain.BaseDirectory

    ' In the program's domain.
    Public Function SetUp(ByVal share As String, ByVal domainName As String) As String()
        ' The files the build lays beside the console for the share (stand-ins) and its sound.
        Directory.CreateDirectory(AppDir & "ClientInstallFiles")
        Directory.CreateDirectory(AppDir & "Sounds")
        For Each f As String In {"ClientInstallFiles/RunLogins.exe", "ClientInstallFiles/Logins.exe", "ClientInstallFiles/SendEmail.exe", "ClientInstallFiles/MySql.Data.dll", "Sounds/ToneDefault.wav"}
            If Not File.Exists(AppDir & f) Then File.WriteAllText(AppDir & f, "")
        Next
        Registry.LocalMachine.CreateSubKey(LicenceKey).DeleteValue("L-Int4", False)
        Dim gate As New StarterForm
        gate.Show()
        Wait()
        OpenForm(Of Register)().TrialBtn.PerformClick()
        Wait()
        Dim wiz As Wizard = OpenForm(Of Wizard)()
        wiz.DomainData.Text = domainName
        wiz.ShareData.Text = share
        wiz.WizardPasswordData.Text = "secret"
        wiz.FinishBtn.PerformClick()
        Wait(2000)
        Dim main As Form1 = OpenForm(Of Form1)()
        Dim shareMode() As String = {File.ReadAllText(AppDir & "Domains.ini").Trim, main.Visible, main.DomainsCombo.Text, main.DirectoryData.Text, CheckIfDB(), _
            Directory.Exists(share & "/Data/Policy"), Crypto.Decrypt(ReadLine(share & "/dmn-setup.dmn", 1), "ENCRYPTION_KEY_PLACEHOLDER"), _
            Crypto.Decrypt(ReadLine(AppDir & "Ini/Preferences.ini", 2), "ENCRYPTION_KEY_PLACEHOLDER")}

        main.SetupWizardToolStripMenuItem.PerformClick()
        Wait()
        wiz = OpenForm(Of Wizard)()
        wiz.DatabaseChk.Checked = True
        wiz.DBServerIP.Text = "localhost"
        wiz.DBName.Text = "limitlogins"
        wiz.DBUser.Text = "limitlogins"
        wiz.DBPass.Text = "limitlogins"
        wiz.DBSaveBtn.PerformClick()
        wiz.CancelBtn.PerformClick()
        Wait()
        Dim dbMode() As String = {CheckIfDB(), main.DatabaseInfoLbl.Text, MySQL.MySQLCountRowsInQuery("SHOW TABLES") > 0}
        main.Dispose()
        gate.Dispose()
        Return shareMode.Concat(dbMode).ToArray
    End Function

    <Fact>
    Public Sub WizardSavesShareThenDatabase()
        Dim folder As String = Nothing
        Dim inApp As WizardTests = Start(Of WizardTests)(folder)
        Dim share As String = Path.Combine(folder, "share")
        Dim seen() As String = inApp.SetUp(share, Environment.MachineName)
        Assert.Equal({Environment.MachineName, "True", Environment.MachineName, share, "False", "True", share, "secret", _
                      "True", "limitlogins on localhost", "True"}, seen)
    End Sub
End Class
