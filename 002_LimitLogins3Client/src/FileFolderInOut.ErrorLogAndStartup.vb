' Shared helpers that read their inputs from MainFrm controls and fields: the user name, the
' computer name and, above all, the server share path, which must be filled in before any of these
' run because every share path is built from it. WriteErrorLog is the sink that the other
' routines' Catch blocks feed. CALCheck makes sure the current user has a policy, either as a row
' in the MySQL policy table or as .ply files. ChangeLanguage relabels the form from a line-indexed
' language file. CheckIfTrialVersion ends the process once the trial date has passed without a key
' file.
Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports LimitLogins3Client.MainFrm
Imports Microsoft.Win32
Imports System.Security.AccessControl
Imports MySql.Data.MySqlClient
Partial Module FileFolderInOut


    ''' <summary>
    ''' Appends one comma-separated record to up to three logs: the local Error.log, a per-user log
    ''' on the share and the shared Data\Error.log. The fields are user, computer, short time,
    ''' MM/dd/yyyy date, MainFrm.RandomNumber, executable file version and the message.
    ''' </summary>
    Public Function WriteErrorLog(ByVal Message As String)
        ' Read before the Try, so a failure to get the version reaches the caller instead of being
        ' caught below.
        Dim ver As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
        Try
            ' The True argument opens the file in append mode, so earlier records are kept.
            Dim objWriter As Object = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Error.log", True)
            objWriter.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & ver.FileVersion & "," & Message)
            objWriter.Close()

            ' The per-user log is written only when the Logs folder already exists. The shared log
            ' below has no such check, so an unreachable share throws there and is caught.
            If IO.Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Logs") = True Then
                objWriter = New System.IO.StreamWriter(MainFrm.ServerShareData.Text & "\Data\Logs\\" & MainFrm.UserNameData.Text & "-" & "Error.log", True)
                objWriter.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & ver.FileVersion & "," & Message)
                objWriter.Close()
            End If

            objWriter = New System.IO.StreamWriter(MainFrm.ServerShareData.Text & "\Data\Error.log", True)
            objWriter.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & ver.FileVersion & "," & Message)
            objWriter.Close()

        Catch ex As Exception

        Finally

        End Try
        ' Declared without a return type, the function returns Object, and Nothing is always what
        ' it returns.
        Return Nothing
    End Function

    ''' <summary>
    ''' Ensures a policy record exists for the current user, in the database when MySQL.CheckIfDB is
    ''' True and otherwise in .ply files.
    ''' </summary>
    Public Function CALCheck()
        Dim NewUser As Object

        If MySQL.CheckIfDB = True Then
            'Check if user has local policy, if not insert a record
            Try
                ' Both values are escaped before being concatenated. If(str1DomainName, "") turns
                ' a Nothing domain into an empty string, so the query matches DomainName=''.
                If MySQL.MySQLCountRowsInQuery("SELECT * FROM policy WHERE " & _
              "UserName='" & MySqlHelper.EscapeString(MainFrm.UserNameData.Text) & "' AND " & _
              "DomainName='" & MySqlHelper.EscapeString(If(MainFrm.str1DomainName, "")) & "'") = 0 Then
                    ' Inserts only when the count is 0, so repeated calls do not add duplicate
                    ' rows. The first column is given null and the timestamp uses 24-hour
                    ' yyyy-MM-dd HH:mm:ss.
                    MySQL.MySQLupdateRecord("INSERT INTO policy VALUES " & _
                       "(null,'" & MySqlHelper.EscapeString(MainFrm.UserNameData.Text) & "','" & MySqlHelper.EscapeString(If(MainFrm.str1DomainName, "")) & "','" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "')")
                End If
            Catch ex5 As Exception
                ' The logged text has the form "Error - Line(n) - Err#(n) - stack trace -
                ' (description)", with Err filled from the caught exception.
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex5.StackTrace & " - (" & Err.Description & ")")
            End Try
        Else
            'CREATES A POLICY FOR THE LOCAL USER
            Try
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & MainFrm.UserNameData.Text & ".ply") = True And System.IO.File.Exists(MainFrm.ServerShareData.Text & "\Data\Policy\" & MainFrm.UserNameData.Text & ".ply") = False Then
                End If

                ' The False argument overwrites the file, so each call in file mode resets the
                ' stored date ("d") and time ("t") to now, in the current culture's short formats.
                NewUser = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\" & MainFrm.UserNameData.Text & ".ply", False)
                NewUser.WriteLine(DateTime.Now.ToString("d"))
                NewUser.WriteLine(DateTime.Now.ToString("t"))
                NewUser.Close()

                ' The share copy is written after the local one, so if the share write throws, the
                ' local file has already been rewritten.
                NewUser = New System.IO.StreamWriter(MainFrm.ServerShareData.Text & "\Data\Policy\" & MainFrm.UserNameData.Text & ".ply", False)
                NewUser.WriteLine(DateTime.Now.ToString("d"))
                NewUser.WriteLine(DateTime.Now.ToString("t"))
                NewUser.Close()
            Catch ex6 As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex6.StackTrace & " - (" & Err.Description & ")")
            Finally

            End Try
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Relabels MainFrm controls from a language file in which the position of each line decides
    ''' which control it sets.
    ''' </summary>
    Public Function ChangeLanguage(ByVal Language As String)
        Dim Line As Integer
        Try
            ' For "English" nothing is read, and the labels keep the text they already have.
            If Language = "English" Then
            Else
                ' The share's copy, when present, overwrites the local Language.ini. When the
                ' share has no file for this language, the loop below reads whatever Language.ini
                ' was copied before, which may belong to another language.
                If System.IO.File.Exists(MainFrm.ServerShareData.Text & "\Languages\" & Language & ".ini") = True Then : System.IO.File.Copy(MainFrm.ServerShareData.Text & "\Languages\" & Language & ".ini", My.Application.Info.DirectoryPath & "\Language.ini", True)
                End If
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") = True Then
                    Dim reader As Object = New StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                    Dim line1 As String = reader.ReadLine
                    Do Until line1 Is Nothing
                        Line = Line + 1
                        If Line = 2 Then : MainFrm.LoggedInComputersGrp.Text = line1
                        End If
                        If Line = 3 Then : MainFrm.CurrentSettingsGrp.Text = line1
                        End If
                        If Line = 4 Then : MainFrm.AdminViewGrp.Text = line1
                        End If
                        If Line = 5 Then : MainFrm.GroupsPriorityLbl.Text = line1
                        End If
                        If Line = 6 Then : MainFrm.RemoteLogoutBtn3.Text = line1
                        End If
                        If Line = 7 Then : MainFrm.RemoteRestartBtn3.Text = line1
                        End If
                        If Line = 8 Then : MainFrm.RemoteShutdownBtn3.Text = line1
                        End If
                        If Line = 9 Then : MainFrm.RefreshLoggedInComputersBtn.ToolTipText = line1
                        End If
                        If Line = 10 Then : MainFrm.UserNameLbl.Text = line1
                        End If
                        If Line = 11 Then : MainFrm.ComputerNameLbl.Text = line1
                        End If
                        If Line = 12 Then : MainFrm.LoginsAllowedLbl.Text = line1
                        End If
                        If Line = 13 Then : MainFrm.CurrentLoginsLbl.Text = line1
                        End If
                        If Line = 14 Then : MainFrm.EnforcementLbl.Text = line1
                        End If
                        If Line = 15 Then : MainFrm.SecondsLbl.Text = line1
                        End If
                        If Line = 16 Then : MainFrm.TimeRestrictionLbl.Text = line1
                        End If
                        If Line = 17 Then : MainFrm.ScheduledLogOffLbl.Text = line1
                        End If
                        If Line = 18 Then : MainFrm.SoundLbl.Text = line1
                        End If
                        If Line = 19 Then : MainFrm.LoginTimeLbl.Text = line1
                        End If
                        If Line = 20 Then : MainFrm.AdvancedBtn.Text = line1
                        End If
                        If Line = 21 Then : MainFrm.CloseBtn.Text = line1
                        End If
                        If Line = 22 Then : MainFrm.RemoteCommandsLbl.Text = line1
                        End If
                        If Line = 23 Then : MainFrm.ServerShareLbl.Text = line1
                        End If
                        If Line = 24 Then : MainFrm.PolicySetFromLbl.Text = line1
                        End If
                        If Line = 25 Then : MainFrm.UserSettingsOnShareLbl.Text = line1
                        End If
                        If Line = 26 Then : MainFrm.RemoteCmdsTimerLbl.Text = line1
                        End If
                        If Line = 27 Then : MainFrm.ReloadClientFileStatusLbl.Text = line1
                        End If
                        If Line = 28 Then : MainFrm.ReloadNowBtn.Text = line1
                        End If
                        If Line = 29 Then : MainFrm.FinalGroupLst.Columns.Item(0).Text = line1
                        End If
                        If Line = 30 Then : MainFrm.FinalGroupLst.Columns.Item(1).Text = line1
                        End If
                        If Line = 31 Then : MainFrm.FinalGroupLst.Columns.Item(2).Text = line1
                        End If
                        If Line = 32 Then : MainFrm.OpenToolStripMenuItemNEW.Text = line1
                        End If
                        If Line = 33 Then : MainFrm.TasksToolStripMenuItem.Text = line1
                        End If
                        If Line = 34 Then : MainFrm.LogOutToolStripMenuItem2.Text = line1
                        End If
                        If Line = 35 Then : MainFrm.RestartToolStripMenuItem2.Text = line1
                        End If
                        If Line = 36 Then : MainFrm.ShutdownToolStripMenuItem2.Text = line1
                        End If
                        If Line = 37 Then : MainFrm.SuspendToolStripMenuItem2.Text = line1
                        End If
                        If Line = 38 Then : MainFrm.HibernateToolStripMenuItem2.Text = line1
                        End If
                        If Line = 39 Then : MainFrm.LockToolStripMenuItem2.Text = line1
                        End If
                        If Line = 40 Then : MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW.Text = line1 : MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItemNEW.Text = line1 : MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem1NEW.Text = line1 : MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem2NEW.Text = line1 : MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem3NEW.Text = line1 : MainFrm.AllOfMyComputersExceptThisOneToolStripMenuItemNEW.Text = line1
                        End If
                        If Line = 41 Then : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItemNEW.Text = line1 : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem1NEW.Text = line1 : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem2NEW.Text = line1 : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem3NEW.Text = line1 : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem4NEW.Text = line1 : MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem5NEW.Text = line1
                        End If
                        line1 = reader.ReadLine
                    Loop
                    reader.Close()
                End If
            End If

        Catch ex3 As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex3.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Enforces the trial only when RegKey.mch is absent from the share root. The key file's mere
    ''' presence skips the check, and its content is not read.
    ''' </summary>
    Public Function CheckIfTrialVersion()
        Dim Date1 As String
        ' The date is turned into a string and back with CDate, both in the current culture. It is
        ' compared with str41DateOfExpire, so the trial ends on the expiry day itself, not the day
        ' after.
        Date1 = Now.Date.ToString
        If System.IO.File.Exists(MainFrm.ServerShareData.Text & "\RegKey.mch") = False Then
            ' Logs with WriteLog rather than WriteErrorLog, then the End statement terminates the
            ' whole application at once.
            If CDate(Date1) >= MainFrm.str41DateOfExpire Then
                WriteLog("The client trial has expired.")
                End
            End If
        End If
        Return Nothing
    End Function

End Module
