' A1: the licence gate, opened the way the program starts (StarterForm).
Public Class LicenceTests
    Inherits MarshalByRefObject

    ' In the program's domain: sets the trial start (Nothing = none yet) and starts the gate.
    Public Function OpenRegister(ByVal trialStart As Object) As String()
        Registry.LocalMachine.CreateSubKey(LicenceKey).DeleteValue("L-Int4", False)
        If trialStart IsNot Nothing Then GeneralSystem.WriteRegistry(Registry.LocalMachine, LicenceKey, "L-Int4", Crypto.Encrypt(CDate(trialStart).ToString, "an2cdj#*(@()*$*3jdka;jfkz"))
        Dim gate As New StarterForm
        gate.Show()
        Wait()
        Dim reg As Register = OpenForm(Of Register)()
        Dim shown() As String = {reg.Visible, reg.ExpirationDate.Text, reg.TrialBtn.Enabled, TrialOrRetail()}
        reg.Close()
        gate.Close()
        Return shown
    End Function

    <Fact>
    Public Sub FirstStartBeginsA30DayTrial()
        Dim shown() As String = Start(Of LicenceTests)(Nothing).OpenRegister(Nothing)
        Assert.Equal({"True", CStr(Today.AddDays(30)), "True", "Trial"}, shown)
    End Sub

    <Fact>
    Public Sub TrialEndsAfter30Days()
        Assert.Equal("True", Start(Of LicenceTests)(Nothing).OpenRegister(Today.AddDays(-30))(2))
        Dim shown() As String = Start(Of LicenceTests)(Nothing).OpenRegister(Today.AddDays(-31))
        Assert.Equal({"True", CStr(Today.AddDays(-1)), "False", "Trial"}, shown)
    End Sub
End Class
