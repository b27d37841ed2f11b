''' <summary>
''' Registration and trial dialog that decides at load whether the trial button is usable and shows
''' a date 30 days after the one stored, encrypted, under the registry value L-Int4. It relabels its
''' controls from Language.ini, then offers two paths through the same button: a company name of
''' "Extend Trial" rewrites L-Int4 from the entered codes, and anything else is checked by
''' ActivationCodeIsCorrect and RegistrationKeyIsCorrect before the three entries are stored
''' encrypted. Both the trial and the registration paths end with CheckIfSetupYet followed by Close.
''' When Load leaves the expiration label untouched, Shown opens the CasPol form instead.
''' </summary>
Public Class Register

    'Try Trial
    Private Sub TrialBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrialBtn.Click


        ' CheckIfSetupYet runs before Close, so its work is done while this dialog is still open.
        CheckIfSetupYet()
        Close()
    End Sub

    Private Sub Register_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check if the trial version is up
        If TrialVersionStillGood() = True Then
            ' The trial button follows TrialVersionStillGood each time the form loads, and
            ' RegistrationCodeBtn_Click can enable it again later.
            TrialBtn.Enabled = True
        Else
            TrialBtn.Enabled = False
        End If

        'Check if the registration expiration is there...
        If ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4") <> "" Then
            ' If decryption or the conversion to Date fails, the Catch swallows the error and
            ' ExpirationDate keeps its designer text, which Register_Shown then detects.
            Try
                'Load the registration code info into the automatic register fields and labels
                Dim RegistrationExpiration As Date
                RegistrationExpiration = Decrypt(ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz") 'This is the last time the program was run
                ' The label shows the stored date plus 30 days, so a stored day D displays as
                ' D+30.
                Me.ExpirationDate.Text = RegistrationExpiration.AddDays(30)

            Catch ex As Exception

            End Try
        End If

        'This is a custom translator for languages
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
            Dim objFile = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
            Dim strLine As String = objFile.ReadLine
            Dim x As Integer

            Do Until strLine Is Nothing

                x = x + 1

                If x = 186 Then Me.RegisterGrp.Text = strLine
                If x = 187 Then Me.CompanyNameLbl.Text = strLine
                If x = 188 Then Me.RegistrationCodeLbl.Text = strLine
                If x = 189 Then Me.ActivationCodeLbl.Text = strLine
                If x = 190 Then Me.RegistrationCodeBtn.Text = strLine
                If x = 191 Then Me.ExpirationGrp.Text = strLine
                If x = 192 Then Me.TrialBtn.Text = strLine
                If x = 193 Then Me.CancelBtn.Text = strLine
                If x = 194 Then Me.Text = strLine

                strLine = objFile.ReadLine()
            Loop
            ' Any exception while reading skips Close, so the reader is released only when the
            ' loop finishes normally.
            objFile.Close()
        End If
    End Sub

    'Close Application
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' When Form1 is hidden, End stops the whole application; otherwise only this dialog
        ' closes.
        If Form1.Visible = False Then
            End
        Else
            Close()
        End If

    End Sub

    'Register the program
    Private Sub RegistrationCodeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationCodeBtn.Click
        Dim LogAdd As Date
        Dim RegistrationExpiration As Date
        Dim TrialRegistrationExpiration As Date

        ' The date is turned into a string and converted back to Date, so it carries no time of
        ' day, which keeps the inclusive comparison against whole days.
        TrialRegistrationExpiration = Now.Date.ToString

        If Me.CompanyNameData.Text = "Extend Trial" And Me.RegistrationCodeData.Text <> "" Then
            Try

                'Put registration expiration in the registry
                LogAdd = Decrypt(Decrypt(Me.RegistrationCodeData.Text, "an2cdj#*(@()*$*3jdka;jfkz"), "an2cdj#*(@()*$*3jdka;jfkz") 'This is the last time the program was run

                If Me.ActivationCodeData.Text = "48943-85973-TYMNV-18943-95437" Then
                    ' L-Int4 is rewritten only when the activation code matches, storing the
                    ' single-decrypted registration code.
                    WriteRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4", Decrypt(Me.RegistrationCodeData.Text, "an2cdj#*(@()*$*3jdka;jfkz")) 'Put the rest of the LogAdd into the registry
                End If

                If ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4") <> "" Then
                    'Load the registration code info into the automatic register fields and labels
                    RegistrationExpiration = Decrypt(ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz") 'This is the last time the program was run
                    Me.ExpirationDate.Text = RegistrationExpiration.AddDays(30)
                End If

                'Determine trial period for setup based on the variance from the last time the system is setup
                If TrialRegistrationExpiration >= RegistrationExpiration And TrialRegistrationExpiration <= RegistrationExpiration.AddDays(30) And Me.ActivationCodeData.Text = "48943-85973-TYMNV-18943-95437" Then
                    'Trial is in good Shape
                    MsgBox("You have successfully extended your trial", MsgBoxStyle.Information, "Trial Extended")
                    ' Success needs today to fall from the stored date to 30 days after it,
                    ' inclusive: with stored day D, today D+30 passes and D+31 fails.
                    Me.TrialBtn.Enabled = True
                    Me.TrialBtn.Focus()
                    Me.CompanyNameData.Text = ""
                    Me.RegistrationCodeData.Text = ""
                    Me.ActivationCodeData.Text = ""

                Else
                    MsgBox("That trial extension code/activation code has expired or is incorrect, please obtain a new code from vendor.example.", MsgBoxStyle.Information, "Code is Expired")
                    ' Exit Sub leaves the entered codes in place so they can be corrected.
                    Exit Sub
                End If


            Catch ex As Exception
                Me.CompanyNameData.Text = ""
                Me.RegistrationCodeData.Text = ""
                ' Any failure in this path also disables the trial button, even if Load had
                ' enabled it.
                Me.TrialBtn.Enabled = False
            End Try
        Else


            ' Fields are checked in on-screen order, and focus moves to the first empty one.
            If Me.CompanyNameData.Text = "" Then
                MsgBox("You must provide a Company Name in order to Register the application", MsgBoxStyle.Information, "Company Name Needed")
                Me.CompanyNameData.Focus()
            ElseIf Me.RegistrationCodeData.Text = "" Then
                MsgBox("You must fill in the Registration Code in order to Register the application", MsgBoxStyle.Information, "Registration Code Needed")
                Me.RegistrationCodeData.Focus()
            ElseIf Me.ActivationCodeData.Text = "" Then
                MsgBox("You must fill in the Activation Code in order to Register the application", MsgBoxStyle.Information, "Registration Code Needed")
                Me.ActivationCodeData.Focus()
            Else
                'Check the activation code
                If ActivationCodeIsCorrect(Me.ActivationCodeData.Text) = True Then
                    'Check the registration code to see if the 4 numbers are correct
                    If (RegistrationKeyIsCorrect(Me.RegistrationCodeData.Text) > 0) And (RegistrationKeyIsCorrect(Me.RegistrationCodeData.Text) < 10002) Then
                        'Display the registration code number
                        MsgBox("Thanks for Registering " & RegistrationKeyIsCorrect(Me.RegistrationCodeData.Text) & " users!", MsgBoxStyle.Information)
                        ' Each entry is stored under its own value, L-Int7 to L-Int9, and each is
                        ' encrypted with a different passphrase, so reading them back needs the
                        ' matching passphrase.
                        WriteRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int7", Encrypt(Me.RegistrationCodeData.Text, "apeowijfaaopeufha378"))
                        WriteRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int8", Encrypt(Me.ActivationCodeData.Text, "tpasdfasdfaopeufha22"))
                        WriteRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int9", Encrypt(Me.CompanyNameData.Text, "afejluaefnaewfu"))
                        CheckIfSetupYet()
                        Close()
                    Else
                        ' Reached when RegistrationKeyIsCorrect returns 0 or less, or 10002 or
                        ' more; only 1 to 10001 is accepted.
                        MsgBox("That is an incorrect Registration Code.  Please try again.", MsgBoxStyle.Information, "Wrong Code")
                    End If
                Else
                    MsgBox("Either your Registration Code is incorrect, or your Activation Code is incorrect." & vbNewLine & "Please check both and then try again.", MsgBoxStyle.Information, "Incorrect code")
                End If
            End If
        End If

    End Sub

    Private Sub CompanyNameData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyNameData.TextChanged
        ' Any non-empty field makes Enter trigger registration. When all fields are empty, Enter
        ' falls back to the trial button only if that button is enabled; otherwise the
        ' AcceptButton is left as it was. The same rule is repeated in the two handlers below.
        If Me.CompanyNameData.Text <> "" Or Me.RegistrationCodeData.Text <> "" Or Me.ActivationCodeData.Text <> "" Then
            Me.AcceptButton = Me.RegistrationCodeBtn
        ElseIf Me.TrialBtn.Enabled = True Then
            Me.AcceptButton = Me.TrialBtn
        End If
    End Sub

    Private Sub RegistrationCodeData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationCodeData.TextChanged
        If Me.CompanyNameData.Text <> "" Or Me.RegistrationCodeData.Text <> "" Or Me.ActivationCodeData.Text <> "" Then
            Me.AcceptButton = Me.RegistrationCodeBtn
        ElseIf Me.TrialBtn.Enabled = True Then
            Me.AcceptButton = Me.TrialBtn
        End If
    End Sub

    Private Sub ActivationCodeData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivationCodeData.TextChanged
        If Me.CompanyNameData.Text <> "" Or Me.RegistrationCodeData.Text <> "" Or Me.ActivationCodeData.Text <> "" Then
            Me.AcceptButton = Me.RegistrationCodeBtn
        ElseIf Me.TrialBtn.Enabled = True Then
            Me.AcceptButton = Me.TrialBtn
        End If
    End Sub

    Private Sub Register_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Still reading "Expiration" means Load never replaced the label, either because L-Int4
        ' was missing or because decoding it failed.
        If Me.ExpirationDate.Text = "Expiration" Then
            CasPol.Show()
            CasPol.MessageLbl.Text = "You need to configure dotnet security for the following directory:" & My.Application.Info.DirectoryPath & vbNewLine & vbNewLine & "Click OK and then run Security.exe in this same directory." & vbNewLine & vbNewLine & "Additionally, you may need to temporarily enable Compatibility Mode for Windows XP.  See the installation guide for further details."
            ' The trial button is disabled after the message form opens, which overrides whatever
            ' Load set.
            Me.TrialBtn.Enabled = False
        End If
    End Sub

End Class
