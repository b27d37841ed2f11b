Imports Microsoft.Win32
Imports System
Imports System.IO
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Public Class ReActivation

#Region "Buttons"
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Close()
    End Sub
#End Region

#Region "If ActivationCodeData has text in it make the Register button the accept button"
    Private Sub ActivationCodeData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivationCodeData.TextChanged
        ' Any text makes Enter trigger Register; clearing the box makes Enter close the form
        ' through Cancel instead.
        If ActivationCodeData.Text <> "" Then
            AcceptButton = RegisterBtn
        Else
            AcceptButton = CancelBtn
        End If
    End Sub
#End Region

#Region "ReActivation"
    Private Sub RegisterBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterBtn.Click
        ' CDate throws when the twice-decrypted text is not a date, so a bad code stops here
        ' before anything is written to the registry.
        Try
            '##Variables
            Dim ExpirationDate As Date = Now().Date.ToString

            '##Set Date Expires from the ReActivation Code
            ExpirationDate = CDate(Crypto.Decrypt(Crypto.Decrypt(ActivationCodeData.Text, "CRYPTO_KEY_PLACEHOLDER"), _
                                                          "an2cdj#*(@()*$*3jdka;jfkz"))
            '##Write data to the registry
            GeneralSystem.WriteRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4", Crypto.Decrypt(ActivationCodeData.Text, "CRYPTO_KEY_PLACEHOLDER"))
            '##Update UI
            MsgBox("Thanks for ReActivating!", MsgBoxStyle.Information, "Thanks!")

            '##Set date expires label text
            DateExpiresLbl.Text = (Crypto.Decrypt(Crypto.Decrypt(ActivationCodeData.Text, "CRYPTO_KEY_PLACEHOLDER"), "an2cdj#*(@()*$*3jdka;jfkz"))
            Close()
        Catch ex As Exception
            ' Error 13 is the type mismatch raised by CDate on a non-date string; any other
            ' failure is swallowed and the form stays open with no message.
            If Err.Number = 13 Then
                MsgBox("That is not a valid ReActivation Code.  Please try again.", MsgBoxStyle.Information, "Code not valid")
                ActivationCodeData.Focus()
                Exit Sub
            End If
        End Try
    End Sub
#End Region

#Region "Load"
    Private Sub ReActivation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '##Variables
        Dim LineNumber As Integer
        Dim Today As Date = Now().Date.ToString
        Dim ExpirationDate As Date = Now().Date.ToString
        Dim ReadLanguage As Object
        Dim settings As String

        ' When nothing has been stored under L-Int4 yet, the expiry label keeps its designer text.
        If GeneralSystem.ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", _
                                      "L-Int4") <> "" Then
            ExpirationDate = CDate(Crypto.Decrypt(CStr(GeneralSystem.ReadRegistry _
                                            (Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", _
                                            "L-Int4")), "an2cdj#*(@()*$*3jdka;jfkz"))
            ' For example, a stored date of 1 March 2024 is shown as 1 March 2025.
            ExpirationDate = ExpirationDate.AddDays(365)
            DateExpiresLbl.Text = CStr(ExpirationDate)
        End If

        '##Language Stuff
        Try
            If File.Exists(My.Application.Info.DirectoryPath & "\" & "Language" & ".ini") Then
                ReadLanguage = New _
                    StreamReader(My.Application.Info.DirectoryPath & "\" & _
                                 "Language" & ".ini")
                settings = ReadLanguage.ReadLine()
                ' The line counter starts at zero, so the first line read is number 1. A file
                ' shorter than 231 lines leaves every caption unchanged.
                Do Until settings Is Nothing
                    LineNumber += 1
                    If LineNumber = 231 Then Text = settings
                    If LineNumber = 232 Then ReActivationGrp.Text = settings
                    If LineNumber = 233 Then ActivationCodeLbl.Text = settings
                    If LineNumber = 234 Then ExpirationDateGrp.Text = settings
                    If LineNumber = 235 Then RegisterBtn.Text = settings
                    If LineNumber = 236 Then CancelBtn.Text = settings
                    settings = ReadLanguage.ReadLine()
                Loop
                ' If reading fails partway, the empty Catch keeps whatever captions were set
                ' before the error.
                ReadLanguage.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
