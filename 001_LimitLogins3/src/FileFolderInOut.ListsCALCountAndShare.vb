' Helpers that fill the main form's combo boxes from files under the application folder, count
' client policy files against the licence limit, seed a new server share, and report file sizes.
' Each function is declared without a return type, so it returns Object, and all but CheckFileSize
' always return Nothing. Errors are caught inside each function and written with WriteErrorLog, so
' callers never see an exception. CALCount shares state with the rest of the program through Form1
' fields such as OverCALLimit and the MaxAllowedData text, which must already be set before it
' runs.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.DateTime
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Timers
Imports System.Security.AccessControl
Imports System.Security.Principal
Partial Module FileFolderInOut


    ''' <summary>
    ''' Adds the name of each *.ini file in the Languages folder to ClientLanguageCmbo. Items are
    ''' appended without clearing the list first, so calling this again adds every name a second
    ''' time.
    ''' </summary>
    Public Function AddListOfLanguages()
        Dim strAddString As String
        Dim ctr As Integer
        Try
            If Directory.Exists(My.Application.Info.DirectoryPath & "\Languages\") = True Then
                Dim targetDirectory As String = My.Application.Info.DirectoryPath & "\Languages\"
                Dim fileEntries As String() = Directory.GetFiles(targetDirectory, "*.ini")
                Dim fileName As String
                For Each fileName In fileEntries

                    If Not (fileName = "") Then
                        strAddString = Path.GetFileName(fileName)
                        ' Each full path is cut to its file name and passed through Strip with
                        ' ".ini" before it becomes a list item, so C:\App\Languages\French.ini is
                        ' processed from French.ini.
                        strAddString = Strip(strAddString, ".ini")
                        Form1.ClientLanguageCmbo.Items.Add(strAddString)
                    End If
                Next fileName
            End If

            ' Language.ini is read to its end one line at a time, and ctr counts the lines.
            ' Reading stops when ReadLine returns Nothing, so an empty file leaves ctr at 0.
            If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") = True Then
                Dim objReader As Object = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                Dim Line As String
                Line = objReader.ReadLine()
                Do Until Line Is Nothing
                    ctr = ctr + 1

                    Line = objReader.ReadLine()

                Loop
                objReader.Close()

            Else


            End If


        Catch Ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & Ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills four sound pickers with the *.wav names from the Sounds folder. The same name goes
    ''' into all four so they always offer the same choices, and, as with languages, repeated calls
    ''' append duplicates.
    ''' </summary>
    Public Function AddListOfSounds()
        Dim strAddString As String
        Try
            If Directory.Exists(My.Application.Info.DirectoryPath & "\Sounds\") = True Then
                Dim targetDirectory As String = My.Application.Info.DirectoryPath & "\Sounds\"
                Dim fileEntries As String() = Directory.GetFiles(targetDirectory, "*.wav")
                Dim fileName As String
                For Each fileName In fileEntries

                    If Not (fileName = "") Then
                        strAddString = Path.GetFileName(fileName)
                        strAddString = Strip(strAddString, ".wav")
                        Form1.EnableSoundCmbo.Items.Add(strAddString)
                        Form1.TimeEnableSoundCmbo.Items.Add(strAddString)
                        Form1.SchEnableSoundCmbo.Items.Add(strAddString)
                        Form1.MessageEnableSoundCmbo.Items.Add(strAddString)
                    End If
                Next fileName
            End If
            ' The text is set to ToneDefault even when the Sounds folder is missing and the lists
            ' stay empty, so each picker always shows that name.
            Form1.EnableSoundCmbo.Text = "ToneDefault"
            Form1.TimeEnableSoundCmbo.Text = "ToneDefault"
            Form1.SchEnableSoundCmbo.Text = "ToneDefault"
            Form1.MessageEnableSoundCmbo.Text = "ToneDefault"

        Catch Ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & Ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Counts client policies and compares the total with the licence maximum shown on the form.
    ''' With a database, the rows of the policy table are counted. Otherwise, for each domain listed
    ''' in Domains.ini, the *.ply files in the Data\Policy folder of its share and of each of its
    ''' sub-servers are added up.
    ''' </summary>
    Public Function CALCount()
        Dim inti As Integer
        Dim intj As Integer
        Try

            ' HardDiskPic is shown and repainted at once because the count below runs on the UI
            ' thread and can take a while over network shares.
            Form1.HardDiskPic.Visible = True
            Form1.HardDiskPic.Refresh()
            Dim NumberOfClients As Integer = 0
            If CheckIfDB() = True Then
                NumberOfClients = MySQL.MySQLCountRowsInQuery("SELECT * FROM policy")
            Else

                If File.Exists(My.Application.Info.DirectoryPath & "\Domains.ini") = True Then
                    Dim objReader As Object = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Domains.ini")
                    Dim Line As String
                    Line = objReader.ReadLine()
                    ' Each line of Domains.ini is a domain name, which picks
                    ' Ini\ServerShares\<domain>.dmn and the Ini\SubServers\<domain> folder.
                    Do Until Line Is Nothing

                        If File.Exists(My.Application.Info.DirectoryPath & "\Ini\ServerShares\" & Line & ".dmn") = True Then
                            Dim objReaderDMN As Object = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Ini\ServerShares\" & Line & ".dmn")
                            Dim LineDMN As String
                            LineDMN = objReaderDMN.ReadLine()
                            Do Until LineDMN Is Nothing
                                intj = intj + 1
                                ' Only the first line of the .dmn file is taken as the share path,
                                ' and intj is reset to 0 after the file so the next domain's first
                                ' line counts too. For example, if the first line of A.dmn is
                                ' \\srv\share and that share holds 3 .ply files, 3 is added.
                                If intj = 1 Then
                                    NumberOfClients = NumberOfClients + CountFiles(LineDMN & "\Data\Policy", "*.ply", False)
                                End If


                                LineDMN = objReaderDMN.ReadLine()
                            Loop
                            intj = 0
                            objReaderDMN.Close()
                        End If

                        If Directory.Exists(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & Line) = True Then
                            Dim subDirectory As String = My.Application.Info.DirectoryPath & "\Ini\SubServers\" & Line
                            Dim fileEntries As String() = Directory.GetFiles(subDirectory, "*.sub")
                            Dim fileName As String
                            For Each fileName In fileEntries

                                Dim objReaderSUB As Object = New System.IO.StreamReader(fileName)
                                Dim LineSUB As String
                                LineSUB = objReaderSUB.ReadLine()
                                Do Until LineSUB Is Nothing
                                    inti = inti + 1
                                    ' As with .dmn files, only the first line of each .sub file
                                    ' names a share. inti is reset after every file, so two
                                    ' sub-servers with 2 policies each add 4, which makes 7 in all
                                    ' with the example above.
                                    If inti = 1 Then
                                        NumberOfClients = NumberOfClients + CountFiles(LineSUB & "\Data\Policy", "*.ply", False)
                                    End If


                                    LineSUB = objReaderSUB.ReadLine()
                                Loop
                                objReaderSUB.Close()
                                inti = 0
                            Next fileName
                        End If

                        Line = objReader.ReadLine()

                    Loop
                    objReader.Close()
                End If
            End If

            Form1.NumberOfClientsData.Text = NumberOfClients
            ' The literal text Unlimited turns the progress display off. Any other text goes
            ' through Int, so text that is not a number throws, and the error is logged by the
            ' Catch.
            If Form1.MaxAllowedData.Text = "Unlimited" Then
                Form1.ProgressLbl.Visible = False
                Form1.LicenseInfoProgress.Visible = False
            Else
                Form1.ProgressLbl.Visible = True
                Form1.LicenseInfoProgress.Visible = True

                ' Only a count strictly above the maximum counts as over the limit, so 10 clients
                ' with a maximum of 10 stays in the normal branch.
                If Int(Form1.NumberOfClientsData.Text) > Int(Form1.MaxAllowedData.Text) Then
                    ' The bar is pinned at its maximum because a ProgressBar Value above Maximum
                    ' raises an exception. After that, the warning dialog is shown, OverCALLimit
                    ' is set and DisableFeatures runs.
                    Form1.LicenseInfoProgress.Maximum = CInt(Int(Form1.MaxAllowedData.Text))
                    Form1.LicenseInfoProgress.Value = CInt(Int(Form1.MaxAllowedData.Text))
                    GenericMsgBox.Show()
                    GenericMsgBox.MessageLbl.Text = "You have reached the maximum allowed CAL's for Limit Logins." + vbCrLf + _
                    "Please remove older CAL's or purchase additional ones.  Thank You!" + vbCrLf + vbCrLf + _
                    "(Some functionality will be temporarily turned off in the Administrator Console until the problem has been resolved.)"
                    GenericMsgBox.Text = "Limit Logins - CAL's Exceeded"
                    Form1.OverCALLimit = True
                    GeneralSystem.DisableFeatures()
                    Form1.OverCALsPic.Visible = True
                Else
                    Form1.LicenseInfoProgress.Maximum = CInt(Int(Form1.MaxAllowedData.Text))
                    Form1.LicenseInfoProgress.Value = CInt(Int(Form1.NumberOfClientsData.Text))
                End If

            End If

            Form1.HardDiskPic.Visible = False
            Form1.HardDiskPic.Refresh()

        Catch Ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & Ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Rebuilds SubServerCmbo for the domain selected in DomainsCombo. It clears the list first, so
    ''' repeat calls do not duplicate entries, and Default is always item 0.
    ''' </summary>
    Public Function AddListOfSubServers()
        Form1.SubServerCmbo.Items.Clear()
        Form1.SubServerCmbo.Items.Add("Default")
        Dim strAddString As String
        Try
            If Directory.Exists(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & Form1.DomainsCombo.Text & "\") = True Then
                Dim targetDirectory As String = My.Application.Info.DirectoryPath & "\Ini\SubServers\" & Form1.DomainsCombo.Text & "\"
                Dim fileEntries As String() = Directory.GetFiles(targetDirectory, "*.sub")
                Dim fileName As String
                For Each fileName In fileEntries

                    If Not (fileName = "") Then
                        strAddString = Path.GetFileName(fileName)
                        strAddString = Strip(strAddString, ".sub")
                        Form1.SubServerCmbo.Items.Add(strAddString)
                    End If
                Next fileName
            End If
            ' Item 0 is always Default, which is added before the Try, so the selection falls back
            ' to it even when the domain has no sub-server folder.
            Form1.SubServerCmbo.Text = Form1.SubServerCmbo.Items(0)

        Catch Ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & Ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Seeds a new client server share with its folder tree, empty log files, client programs,
    ''' sounds, languages and an encrypted setup file. The text Not Set marks a share that has not
    ''' been chosen and returns before anything on disk is touched.
    ''' </summary>
    Public Function CreateClientServerShare(ByVal ServerShareDir As String, ByVal DomainName As String)
        If ServerShareDir = "Not Set" Then Return Nothing

        Try
            ' All the work is guarded by the absence of the Data folder, so a share that already
            ' has Data is left untouched. Data is created only after Ini and Sounds, so if
            ' creation fails before it, the next call retries the whole setup.
            If Not Directory.Exists(ServerShareDir & "\Data\") Then
                If Not Directory.Exists(ServerShareDir & "\Ini\") Then Directory.CreateDirectory(ServerShareDir & "\Ini\")
                If Not Directory.Exists(ServerShareDir & "\Sounds\") Then Directory.CreateDirectory(ServerShareDir & "\Sounds\")
                If Not Directory.Exists(ServerShareDir & "\Data\") Then Directory.CreateDirectory(ServerShareDir & "\Data\")
                If Not Directory.Exists(ServerShareDir & "\Languages\") Then Directory.CreateDirectory(ServerShareDir & "\Languages\")
                If Not Directory.Exists(ServerShareDir & "\Ini\Email\") Then Directory.CreateDirectory(ServerShareDir & "\Ini\Email\")
                If Not Directory.Exists(ServerShareDir & "\Ini\Users\") Then Directory.CreateDirectory(ServerShareDir & "\Ini\Users\")
                If Not Directory.Exists(ServerShareDir & "\Ini\Groups\") Then Directory.CreateDirectory(ServerShareDir & "\Ini\Groups\")
                If Not Directory.Exists(ServerShareDir & "\Data\ComputerInfo\") Then Directory.CreateDirectory(ServerShareDir & "\Data\ComputerInfo\")
                If Not Directory.Exists(ServerShareDir & "\Data\Logins\") Then Directory.CreateDirectory(ServerShareDir & "\Data\Logins\")
                If Not Directory.Exists(ServerShareDir & "\Data\Policy\") Then Directory.CreateDirectory(ServerShareDir & "\Data\Policy\")
                If Not Directory.Exists(ServerShareDir & "\Data\Remote\") Then Directory.CreateDirectory(ServerShareDir & "\Data\Remote\")
                If Not Directory.Exists(ServerShareDir & "\Data\Logs\") Then Directory.CreateDirectory(ServerShareDir & "\Data\Logs\")
                ' Opening a StreamWriter in append mode and closing it at once creates an empty
                ' log file without truncating one that exists.
                If Not File.Exists(ServerShareDir & "\Data\Logins.log") Then
                    Dim loginlogfile As Object = New System.IO.StreamWriter(ServerShareDir & "\Data\Logins.log", True)
                    loginlogfile.Close()
                End If
                If Not File.Exists(ServerShareDir & "\Data\Error.log") Then
                    Dim errorfile As Object = New System.IO.StreamWriter(ServerShareDir & "\Data\Error.log", True)
                    errorfile.Close()
                End If
                ' Each client program is copied only when it is missing from the share, because
                ' File.Copy without overwrite throws on an existing target. A missing source shows
                ' a message box and the remaining steps still run.
                If Not File.Exists(ServerShareDir & "\RunLogins.exe") Then
                    If File.Exists(My.Application.Info.DirectoryPath & "\ClientInstallFiles\RunLogins.exe") Then
                        File.Copy(My.Application.Info.DirectoryPath & "\ClientInstallFiles\RunLogins.exe", ServerShareDir & "\RunLogins.exe")
                    Else
                        MsgBox(My.Application.Info.DirectoryPath & "\ClientInstallFiles\RunLogins.exe Does not exist.  The file was not copied to " & ServerShareDir, MsgBoxStyle.Information, "The File was not copied.")
                    End If
                End If
                If Not File.Exists(ServerShareDir & "\MySql.Data.dll") Then
                    If File.Exists(My.Application.Info.DirectoryPath & "\ClientInstallFiles\MySql.Data.dll") Then
                        File.Copy(My.Application.Info.DirectoryPath & "\ClientInstallFiles\MySql.Data.dll", ServerShareDir & "\MySql.Data.dll")
                    Else
                        MsgBox(My.Application.Info.DirectoryPath & "\ClientInstallFiles\MySql.Data.dll Does not exist.  The file was not copied to " & ServerShareDir, MsgBoxStyle.Information, "The File was not copied.")
                    End If
                End If
                If Not File.Exists(ServerShareDir & "\Logins.exe") Then
                    If File.Exists(My.Application.Info.DirectoryPath & "\ClientInstallFiles\Logins.exe") Then
                        File.Copy(My.Application.Info.DirectoryPath & "\ClientInstallFiles\Logins.exe", ServerShareDir & "\Logins.exe")
                    Else
                        MsgBox(My.Application.Info.DirectoryPath & "\ClientInstallFiles\Logins.exe Does not exist.  The file was not copied to " & ServerShareDir, MsgBoxStyle.Information, "The File was not copied.")
                    End If
                End If
                If Not File.Exists(ServerShareDir & "\SendEmail.exe") Then
                    If File.Exists(My.Application.Info.DirectoryPath & "\ClientInstallFiles\SendEmail.exe") Then
                        File.Copy(My.Application.Info.DirectoryPath & "\ClientInstallFiles\SendEmail.exe", ServerShareDir & "\SendEmail.exe")
                    Else
                        MsgBox(My.Application.Info.DirectoryPath & "\ClientInstallFiles\SendEmail.exe Does not exist.  The file was not copied to " & ServerShareDir, MsgBoxStyle.Information, "The File was not copied.")
                    End If
                End If

                ' Sounds are copied only when ToneDefault.wav is absent from the share. If any
                ' other .wav of the same name is already there, File.Copy throws, and the Catch
                ' ends the rest of the setup.
                If Not File.Exists(ServerShareDir & "\Sounds\ToneDefault.wav") Then
                    If Directory.Exists(My.Application.Info.DirectoryPath & "\Sounds") Then
                        Dim fileEntries As String() = Directory.GetFiles(My.Application.Info.DirectoryPath & "\Sounds", "*.wav")
                        Dim soundFile As String
                        For Each soundFile In fileEntries
                            File.Copy(soundFile, ServerShareDir & "\Sounds\" & Path.GetFileName(soundFile))
                        Next soundFile
                    Else
                        MsgBox(My.Application.Info.DirectoryPath & "\Sounds\ does not exist.  The directory was not copied to " & ServerShareDir, MsgBoxStyle.Information, "The File was not copied.")
                    End If
                End If
                ' dmn-setup.dmn holds two encrypted lines in a fixed order, the share path first
                ' and then the domain name, so a reader of this file must decrypt them in that
                ' order.
                If Not File.Exists(ServerShareDir & "\dmn-setup.dmn") Then

                    Dim strSetup As Object
                    strSetup = New System.IO.StreamWriter(ServerShareDir & "\dmn-setup.dmn")
                    strSetup.WriteLine(Crypto.Encrypt(ServerShareDir, "ENCRYPTION_KEY_PLACEHOLDER"))
                    strSetup.WriteLine(Crypto.Encrypt(DomainName, "ENCRYPTION_KEY_PLACEHOLDER"))
                    strSetup.Close()

                End If

                ' Language files come from ClientInstallFiles\Languages and not from the console's
                ' own Languages folder. They are copied without any existence check, so a target
                ' file that already exists raises an exception that the Catch logs.
                If Directory.Exists(My.Application.Info.DirectoryPath & "\ClientInstallFiles\Languages") Then
                    Dim fileEntries As String() = Directory.GetFiles(My.Application.Info.DirectoryPath & "\ClientInstallFiles\Languages", "*.ini")
                    Dim languageFile As String
                    For Each languageFile In fileEntries
                        Dim strFileName As Object = Path.GetFileName(languageFile)
                        File.Copy(languageFile, ServerShareDir & "\Languages\" & strFileName)
                    Next languageFile
                End If
            End If
        Catch Ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & Ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the length in bytes of an existing file as a Long inside an Object. A missing file
    ''' returns Nothing, which Visual Basic turns into 0 when the result is used as a number.
    ''' </summary>
    Public Function CheckFileSize(ByVal strFileName As String)
        Dim flSize As Long
        If File.Exists(strFileName) = True Then
            Dim flInfo As New FileInfo(strFileName)
            flSize = flInfo.Length
            Return flSize
        Else
        End If
        Return Nothing
    End Function
End Module
