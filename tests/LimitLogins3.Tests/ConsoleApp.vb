<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The console keeps its settings beside its exe (My.Application.Info.DirectoryPath). A test runs
' the program's code in an application domain over a fresh copy of the program's folder, so that
' folder is the test's own.
Public Module ConsoleApp

    Public Const LicenceKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared"
    Public ReadOnly ClientPassword As String = "s" & ChrW(233) & "cret"

    ' Creates the copy and returns an instance of T made inside its domain.
    Public Function Start(Of T)(ByRef folder As String) As T
        folder = Path.Combine(Path.GetTempPath(), "ll3-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim copy As String = folder
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Directory.Delete(copy, True)
        Dim bin As String = Path.GetDirectoryName(New Uri(GetType(ConsoleApp).Assembly.CodeBase).LocalPath)
        For Each f As String In Directory.GetFiles(bin, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(Path.GetDirectoryName(folder & f.Substring(bin.Length)))
            File.Copy(f, folder & f.Substring(bin.Length))
        Next
        Dim domain As AppDomain = AppDomain.CreateDomain(folder, Nothing, New AppDomainSetup With {.ApplicationBase = folder & "/"})
        Return domain.CreateInstanceAndUnwrap(GetType(T).Assembly.FullName, GetType(T).FullName)
    End Function

    Public Sub Wait(Optional ByVal ms As Integer = 500)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' A first run the way its user does it: the licence gate, Trial, and the wizard with a share
    ' and a client password with an accented letter. Returns Form1. The files the build lays beside the console for the share get stand-ins.
    Public Function FirstRun(ByVal share As String, ByVal domainName As String) As LimitLogins3.Form1
        Dim appDir As String = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(appDir & "ClientInstallFiles")
        For Each f As String In {"RunLogins.exe", "Logins.exe", "SendEmail.exe", "MySql.Data.dll"}
            If Not File.Exists(appDir & "ClientInstallFiles/" & f) Then File.WriteAllText(appDir & "ClientInstallFiles/" & f, "")
        Next
        Registry.LocalMachine.CreateSubKey(LicenceKey).DeleteValue("L-Int4", False)
        Dim gate As New LimitLogins3.StarterForm
        gate.Show()
        Wait()
        OpenForm(Of LimitLogins3.Register)().TrialBtn.PerformClick()
        Wait()
        Dim wiz As LimitLogins3.Wizard = OpenForm(Of LimitLogins3.Wizard)()
        wiz.DomainData.Text = domainName
        wiz.ShareData.Text = share
        wiz.WizardPasswordData.Text = ClientPassword
        wiz.FinishBtn.PerformClick()
        Wait(2000)
        Return OpenForm(Of LimitLogins3.Form1)()
    End Function

    ' Opens the wizard from Form1's Edit menu and saves the test database (scripts/mariadb.sh) on
    ' this server.
    Public Sub UseDatabase(ByVal main As LimitLogins3.Form1, Optional ByVal server As String = "localhost")
        main.SetupWizardToolStripMenuItem.PerformClick()
        Wait()
        Dim wiz As LimitLogins3.Wizard = OpenForm(Of LimitLogins3.Wizard)()
        wiz.DatabaseChk.Checked = True
        wiz.DBServerIP.Text = server
        wiz.DBName.Text = "limitlogins"
        wiz.DBUser.Text = "limitlogins"
        wiz.DBPass.Text = "limitlogins"
        wiz.DBSaveBtn.PerformClick()
        wiz.CancelBtn.PerformClick()
        Wait()
    End Sub

    ' Answers the next message box the program shows (of this title, when one is given) with the
    ' button of this text.
    Public Sub Answer(ByVal button As String, Optional ByVal title As String = Nothing)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each box As Form In Application.OpenForms.Cast(Of Form).ToList
                                     For Each b As Button In box.Controls.OfType(Of Button)()
                                         If b.Text.Replace("&", "") = button And Not TypeOf box Is LimitLogins3.Form1 And (title Is Nothing OrElse box.Text = title) Then
                                             tmr.Stop()
                                             b.PerformClick()
                                             Exit Sub
                                         End If
                                     Next
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ' The program's default instance of a form that is open.
    Public Function OpenForm(Of F As Form)() As F
        Return Application.OpenForms.OfType(Of F)().FirstOrDefault()
    End Function
End Module
