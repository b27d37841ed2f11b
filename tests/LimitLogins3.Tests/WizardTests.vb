' A2/A3: a first run goes through the trial to the setup wizard, which saves the domain, share,
' client password and (opened again from Form1) the database, then Form1 works from them.
Public Class WizardTests
    Inherits MarshalByRefObject

    ' In the program's domain.
    Public Function SetUp(ByVal share As String, ByVal domainName As String) As String()
        Dim appDir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim main As Form1 = FirstRun(share, domainName)
        Dim shareMode() As String = {File.ReadAllText(appDir & "Domains.ini").Trim, main.Visible, main.DomainsCombo.Text, main.DirectoryData.Text, CheckIfDB(), _
            Directory.Exists(share & "/Data/Policy"), Crypto.Decrypt(ReadLine(share & "/dmn-setup.dmn", 1), "ENCRYPTION_KEY_PLACEHOLDER"), _
            Crypto.Decrypt(ReadLine(appDir & "Ini/Preferences.ini", 2), "ENCRYPTION_KEY_PLACEHOLDER")}
        UseDatabase(main)
        Dim dbMode() As String = {CheckIfDB(), main.DatabaseInfoLbl.Text, MySQL.MySQLCountRowsInQuery("SHOW TABLES") > 0, File.Exists(share & "/Database.ini")}
        Return shareMode.Concat(dbMode).ToArray
    End Function

    <Fact>
    Public Sub WizardSavesShareThenDatabase()
        Dim folder As String = Nothing
        Dim inApp As WizardTests = Start(Of WizardTests)(folder)
        Dim share As String = Path.Combine(folder, "share")
        Dim seen() As String = inApp.SetUp(share, Environment.MachineName)
        Assert.Equal({Environment.MachineName, "True", Environment.MachineName, share, "False", "True", share, ClientPassword, _
                      "True", "limitlogins on localhost", "True", "True"}, seen)
    End Sub
End Class
