Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The console keeps its settings beside its exe (My.Application.Info.DirectoryPath). A test runs
' the program's code in an application domain over a fresh copy of the program's folder, so that
' folder is the test's own.
Public Module ConsoleApp

    Public Const LicenceKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared"

    ' Creates the copy and returns an instance of T made inside its domain.
    Public Function Start(Of T)(ByRef folder As String) As T
        folder = Path.Combine(Path.GetTempPath(), "ll3-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim bin As String = Path.GetDirectoryName(New Uri(GetType(ConsoleApp).Assembly.CodeBase).LocalPath)
        For Each f As String In Directory.GetFiles(bin)
            File.Copy(f, Path.Combine(folder, Path.GetFileName(f)))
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

    ' The program's default instance of a form that is open.
    Public Function OpenForm(Of F As Form)() As F
        Return Application.OpenForms.OfType(Of F)().FirstOrDefault()
    End Function
End Module
