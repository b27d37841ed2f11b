' Runs the client's timed work and its tray and button handling on the main form. Each timer tick
' adds one to a form-level counter, and when the counter reaches its configured threshold the
' handler acts: it shows the Enforcement form, writes a log entry, may send one email and may play
' a .wav from the server share's Sounds folder, reloads client settings or runs remote commands.
' PowerModeChanged and RemoteCmdsTmr_Tick share HibernationStarted. On suspend the login is
' removed from the server, and at the next remote-commands threshold the login is added again and
' the login limit is checked. Minimizing hides the form into the tray, and double-clicking the
' tray icon restores it.
Imports System.DirectoryServices
Imports System.Net.Mail
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports MySql.Data.MySqlClient
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escapes a value with MySqlHelper.EscapeString so it can go between the single quotes of the
    ''' SQL built below. Nothing becomes an empty string first, so concatenation gets a string
    ''' either way.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Only Suspend does any work, and only when str70SuspendRemoveConnection is True.
    ''' HibernationStarted is set before the server records are removed so that RemoteCmdsTmr_Tick
    ''' re-adds the login after resume. The hibernated table keeps one row per ComputerName and
    ''' DomainName pair: a count of 0 inserts a row, and any other count updates the existing row
    ''' with the current user and time.
    ''' </summary>
    Private Sub PowerModeChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)
        Select Case e.Mode

            Case Microsoft.Win32.PowerModes.Resume
            Case Microsoft.Win32.PowerModes.Suspend
                If str70SuspendRemoveConnection = True Then
                    HibernationStarted = True

                    FileFolderInOut.RemoveLoginFromServer(UserNameData.Text, ComputerNameData.Text)
                    FileFolderInOut.RemoveComputerInfoFromServer(ComputerNameData.Text)

                    If MySQL.CheckIfDB = True Then
                        If MySQL.MySQLCountRowsInQuery("SELECT * FROM hibernated WHERE ComputerName = '" & SqlText(ComputerNameData.Text) & "' AND DomainName = '" & SqlText(str1DomainName) & "'") = 0 Then
                            ' The time is written as yyyy-MM-dd HH:mm:ss, for example 2024-03-05
                            ' 14:07:09, which is the text form MySQL accepts for date-time values.
                            MySQL.MySQLupdateRecord("INSERT INTO hibernated VALUES (null,'" & SqlText(UserNameData.Text) & "','" & SqlText(ComputerNameData.Text) & "','" & SqlText(str1DomainName) & "','" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "')")
                        Else
                            MySQL.MySQLupdateRecord("UPDATE hibernated SET UserName='" & SqlText(UserNameData.Text) & "', DomainName='" & SqlText(str1DomainName) & "', ComputerName='" & SqlText(ComputerNameData.Text) & "', DateHibernated='" & Date.Now().ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE ComputerName = '" & SqlText(ComputerNameData.Text) & "' AND DomainName = '" & SqlText(str1DomainName) & "'")
                        End If
                    End If
                End If

            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Both cases are empty, so neither logoff nor shutdown triggers any client action here.
    ''' </summary>
    Private Sub SessionEnding(ByVal sender As Object, ByVal e As Microsoft.Win32.SessionEndingEventArgs)
        Select Case e.Reason
            Case Microsoft.Win32.SessionEndReasons.Logoff
            Case Microsoft.Win32.SessionEndReasons.SystemShutdown
        End Select
    End Sub

    ''' <summary>
    ''' Advances the remote-connect bar by one step per tick. RemoteCmdsTmr_Tick sets this timer's
    ''' interval from GeneralSystem.ScrollBarStep and resets the bar to 0 when its own counter
    ''' wraps.
    ''' </summary>
    Private Sub ProgressBarScrollTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBarScrollTmr.Tick
        RemoteConnectProgress.PerformStep()
    End Sub

    ''' <summary>
    ''' Counts ticks until strTimeRestrictionTime is reached. For example, with a threshold of 60
    ''' the 60th tick shows enforcement, and the counter then restarts at 0, so enforcement repeats
    ''' every 60 ticks while the timer runs. Any exception is logged instead of being raised, so the
    ''' timer keeps firing.
    ''' </summary>
    Private Sub TimeRestrictionTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeRestrictionTmr.Tick
        Try
            TimeRestrictionCount += 1
            If TimeRestrictionCount >= strTimeRestrictionTime Then
                Enforcement.SpecialEnforcementLbl.Text = str11TimeRestriction
                Enforcement.Show()
                Enforcement.EnforcementPicture.Image = My.Resources.Hour_Glass_Stop

                FileFolderInOut.WriteLog("TimeRestriction")

                TimeRestrictionCount = 0

                If str36SEmailTimeRestriction = True Then

                    Dim subject As String
                    subject = "The user " & UserNameData.Text & " has logged out (Time Restriction)."
                    Dim body As String
                    body = "The user " & UserNameData.Text & " has logged out of " & ComputerNameData.Text & " due to a Time Restriction. (" & Now & ")"

                    FileFolderInOut.SendEmail(subject, body)
                    ' Clearing the flag after sending means later repeats in this run show
                    ' enforcement again but send no further email.
                    str36SEmailTimeRestriction = False
                End If

                If str55TimeEnableSoundChk = True Then
                    Dim sndFile As New System.Media.SoundPlayer()
                    ' If the named .wav is not on the share, nothing plays. PlayLooping keeps
                    ' playing until the player is stopped elsewhere.
                    If System.IO.File.Exists(ServerShareData.Text & "\Sounds\" & str56TimeEnableSoundCmbo & ".wav") Then
                        sndFile.SoundLocation = ServerShareData.Text & "\Sounds\" & str56TimeEnableSoundCmbo & ".wav"
                        sndFile.Load()
                        If str57TimeLoopChk = True Then
                            sndFile.PlayLooping()
                        Else
                            sndFile.Play()
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            ' The VB Err object is filled from the caught exception, so its number and description
            ' go into the log with the stack trace.
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on the balloon titled "New Message Received". With a database, RemoteMessage(True)
    ''' handles the message. Without one, the per-computer .rmt file on the share must have the
    ''' fixed marker on its first line. Its remaining lines are read by index: 2 sender, 3 source
    ''' computer, 4 reply flag, 5 time, 6 to 8 sound settings, 9 message text.
    ''' </summary>
    Private Sub SysTrayIcon_BalloonTipClicked(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) Handles SysTrayIcon.BalloonTipClicked

        Try
            If SysTrayIcon.BalloonTipTitle = "New Message Received" Then
                If MySQL.CheckIfDB = True Then
                    FileFolderInOut.RemoteMessage(True)
                    BalloonTipStop = False
                ElseIf FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 1, "ENCRYPTION_KEY_PLACEHOLDER") = "M329J20218KWOIDJFEIWTL" Then

                    Message.Show()

                    ' Every ReadLine call opens the same file path with the same key, so all
                    ' fields must be read before the file is deleted below.
                    Message.UserWhoSentData.Text = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 2, "ENCRYPTION_KEY_PLACEHOLDER")
                    Message.FromComputerData.Text = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 3, "ENCRYPTION_KEY_PLACEHOLDER")
                    str61MessageEnableSoundChk = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 6, "ENCRYPTION_KEY_PLACEHOLDER")
                    str63MessageLoopChk = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 7, "ENCRYPTION_KEY_PLACEHOLDER")
                    str62MessageEnableSoundCmbo = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 8, "ENCRYPTION_KEY_PLACEHOLDER")

                    Message.MessageTxt.Text = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 9, "ENCRYPTION_KEY_PLACEHOLDER")

                    If FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 4, "ENCRYPTION_KEY_PLACEHOLDER") = "True" Then
                        Message.ReplyBtn.Enabled = True
                    End If

                    Message.LastMessageTimeData.Text = FileFolderInOut.ReadLine(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt", 5, "ENCRYPTION_KEY_PLACEHOLDER")

                    ' Deleting the file after all fields are read means the same message is
                    ' displayed only once.
                    File.Delete(ServerShareData.Text & "\Data\Remote\Message" & ComputerNameData.Text & ".rmt")

                    BalloonTipStop = False

                    If str61MessageEnableSoundChk = True Then
                        Dim sndFile As New System.Media.SoundPlayer()
                        If System.IO.File.Exists(ServerShareData.Text & "\Sounds\" & str62MessageEnableSoundCmbo & ".wav") Then
                            sndFile.SoundLocation = ServerShareData.Text & "\Sounds\" & str62MessageEnableSoundCmbo & ".wav"
                            sndFile.Load()
                            If str63MessageLoopChk = True Then
                                sndFile.PlayLooping()
                            Else
                                sndFile.Play()
                            End If
                        End If
                    End If


                End If
            End If
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Ignored until FinishedLoading is True and only acts when the form is minimized. It restores
    ''' the window, hides the tray icon again and refreshes the computer connection list.
    ''' </summary>
    Private Sub SysTrayIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SysTrayIcon.MouseDoubleClick
        If FinishedLoading = True Then
            If WindowState = FormWindowState.Minimized Then
                Me.Show()
                WindowState = FormWindowState.Normal
                SysTrayIcon.Visible = False
                FileFolderInOut.FindComputerConnections()

            End If
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItemNEW.Click
        ' Passes Nothing for the mouse arguments, which the double-click handler never reads.
        SysTrayIcon_MouseDoubleClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Minimizing moves the client into the tray. CloseBtn_Click also minimizes, so closing the
    ''' window leaves the timers running.
    ''' </summary>
    Private Sub MainFrm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If WindowState = FormWindowState.Minimized Then
            SysTrayIcon.Visible = True
            Me.Hide()
        End If
    End Sub

    Private Sub LogOffAllComputersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Below 2000 ms the interval is raised to 19000 ms, so the first tick can come quickly and
    ''' later ticks arrive about 19 s apart. Because 19 s is shorter than a minute, each minute gets
    ''' at least one tick for the time comparison.
    ''' </summary>
    Private Sub ScheduledEnforceTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScheduledEnforceTmr.Tick
        Try
            'LOG OFF THE COMPUTER IF A SPECIFIC TIME

            'Cycle through the weekdays to see if Specific Time is enabled
            If ScheduledEnforceTmr.Interval < 2000 Then
                ScheduledEnforceTmr.Interval = 19000
            End If
            ' And binds tighter than Or in VB, so each day flag is paired only with its own day
            ' name. For example, str15Monday True on a Tuesday does not match.
            If str14Sunday = True And Date.Now.ToString("dddd") = "Sunday" Or str15Monday = True And Date.Now.ToString("dddd") = "Monday" Or str16Tuesday = True And Date.Now.ToString("dddd") = "Tuesday" Or str17Wednesday = True And Date.Now.ToString("dddd") = "Wednesday" Or str18Thursday = True And Date.Now.ToString("dddd") = "Thursday" Or str19Friday = True And Date.Now.ToString("dddd") = "Friday" Or str20Saturday = True And Date.Now.ToString("dddd") = "Saturday" Then
                ScheduledLogOffData.Text = str13SpecificTime

                ' Enforces when the configured time equals the string GeneralSystem.TimeAmPm
                ' builds from the current hour and minute.
                If str13SpecificTime = GeneralSystem.TimeAmPm(Date.Now.Hour(), Date.Now.Minute()) Then
                    Enforcement.SpecialEnforcementLbl.Text = str21SchEnfEnforcement
                    Enforcement.Show()
                    Enforcement.EnforcementPicture.Image = My.Resources.Clock_Alarm_Stop

                    FileFolderInOut.WriteLog("ScheduledTime")

                    ' Disabling the timer stops enforcement from firing again. A matching minute
                    ' could otherwise get up to four 19 s ticks, because 60 divided by 19 is just
                    ' over 3.
                    ScheduledEnforceTmr.Enabled = False

                    If str37SEmailSpecificTime = True Then

                        Dim subject As String
                        subject = "The user " & UserNameData.Text & " has logged out (Specific Time)."
                        Dim body As String
                        body = "The user " & UserNameData.Text & " has logged out of " & ComputerNameData.Text & " due to a Specific Time Restriction. (" & Now & ")"

                        FileFolderInOut.SendEmail(subject, body)
                        str37SEmailSpecificTime = False
                    End If

                    If str58SchEnableSoundChk = True Then
                        Dim sndFile As New System.Media.SoundPlayer()

                        If System.IO.File.Exists(ServerShareData.Text & "\Sounds\" & str59SchEnableSoundCmbo & ".wav") Then

                            sndFile.SoundLocation = ServerShareData.Text & "\Sounds\" & str59SchEnableSoundCmbo & ".wav"
                            sndFile.Load()
                            If str60SchLoopChk = True Then
                                sndFile.PlayLooping()
                            Else
                                sndFile.Play()
                            End If

                        End If

                    End If

                End If
            End If
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CurrentSettingsGrp_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentSettingsGrp.Enter

    End Sub

    ''' <summary>
    ''' One button both collapses and expands the form. The "simple" branch runs when the box still
    ''' holds "simple", the value written after a successful unlock. It shrinks the form to 362 and
    ''' clears the box. The unlock check then compares the cleared box to str68Password, so a
    ''' collapse reopens the view only if the configured password equals the cleared text.
    ''' </summary>
    Private Sub AdvancedBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedBtn.Click
        Try
            PasswordBoxData.Visible = True
            PasswordBoxData.Focus()
            If PasswordBoxData.Text = "simple" Then
                Me.Height = 362
                PasswordBoxData.Text = ""
                AdvancedBtn.Text = "Advanced"
                PasswordBoxData.Visible = False
                AdminViewGrp.Visible = False
                FinalGroupLst.Visible = False
                AdvancedBtn.ImageIndex = 0
                Me.BackgroundImage = My.Resources.ClientBackground_Collapsed
            End If
            ' Without a configured password nothing unlocks the admin view.
            If str68Password = "" Then
                Exit Sub
            End If
            If PasswordBoxData.Text = str68Password Then
                AdminViewGrp.Visible = True
                FinalGroupLst.Visible = True
                ' 578 is the expanded height that shows the admin group and the group list. 362
                ' above is the collapsed height.
                Me.Height = 578
                ' Setting this text raises TextChanged, which sets the button to "Enter". The
                ' button text must therefore be set after it, as on the following lines and in
                ' the "simple" branch above.
                PasswordBoxData.Text = "simple"
                PasswordBoxData.Visible = False
                AdvancedBtn.Text = "Simple"
                AdvancedBtn.ImageIndex = 1
                Me.BackgroundImage = My.Resources.ClientBackground1

            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Any edit turns the button into "Enter" and makes it the form's AcceptButton, so pressing
    ''' Enter in the box submits through AdvancedBtn_Click.
    ''' </summary>
    Private Sub PasswordBoxData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasswordBoxData.TextChanged
        AdvancedBtn.Text = "Enter"
        Me.AcceptButton = AdvancedBtn
    End Sub


    Private Sub CloseBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Only reveals and focuses the password field. Nothing is checked here.
    ''' </summary>
    Private Sub UnlockToolBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockToolBtn.Click
        PasswordToolData.Visible = True
        PasswordToolData.Focus()
    End Sub

    Private Sub RefreshToolBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolBtn.Click
        FileFolderInOut.FindComputerConnections()
    End Sub


    ''' <summary>
    ''' Shows progress as "(count/interval)". At the threshold it runs remote commands, unless
    ''' str74SyncReloads hands that job to the settings reload. = binds tighter than Or, so the test
    ''' reads str43EnableRemoteCmds Or (str65MessageEnabled = True).
    ''' </summary>
    Private Sub RemoteCmdsTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteCmdsTmr.Tick
        Try
            RemoteCommandsTimerCount += 1
            DeleteMeLbl.Text = "(" & RemoteCommandsTimerCount & "/" & str44RemoteConnectionInterval & ")"


            'ENABLE REMOTE COMMANDS IN CONTROL PANEL

            If RemoteCommandsTimerCount >= str44RemoteConnectionInterval Then

                If str43EnableRemoteCmds Or str65MessageEnabled = True Then
                    If Not str74SyncReloads = True Then
                        FileFolderInOut.RemoteExeFile()
                    End If
                    ProgressBarScrollTmr.Interval = GeneralSystem.ScrollBarStep(str44RemoteConnectionInterval)
                End If


                'If the hibernation has ended and the client was logged back in.....

                If HibernationStarted = True Then
                    LoggingOut = False
                    FileFolderInOut.AddLoginToServer(UserNameData.Text, ComputerNameData.Text)
                    FileFolderInOut.FindComputerConnections()

                    If LoginsAllowedData.Text = "No Limit" Then
                    Else
                        ' "No Limit" skips the check. Otherwise, for example, a limit of 2 with 3
                        ' current logins enforces when str71AfterClientAwakesEnforce is True.
                        If Int(CurrentLoginsData.Text) > str2LimitOfLogins Then
                            If str71AfterClientAwakesEnforce = True Then
                                Enforcement.Show()
                                Enforcement.SpecialEnforcementLbl.Text = "Startup"

                                FileFolderInOut.WriteLog("LoginsExceededAfterWake")

                                If str5EnableSound = True Then
                                    Dim sndFile As New System.Media.SoundPlayer()

                                    If System.IO.File.Exists(ServerShareData.Text & "\Sounds\" & str6WaveFileName & ".wav") Then
                                        sndFile.SoundLocation = ServerShareData.Text & "\Sounds\" & str6WaveFileName & ".wav"
                                        sndFile.Load()

                                        If str7LoopSound = True Then
                                            sndFile.PlayLooping()
                                        Else
                                            sndFile.Play()
                                        End If
                                    End If
                                End If


                            End If
                        End If
                    End If
                    ' Cleared whether or not enforcement happened, so the re-login runs once per
                    ' suspend.
                    HibernationStarted = False
                End If

                ' Resetting the counter and the bar together keeps the displayed progress in step
                ' with the next cycle.
                RemoteCommandsTimerCount = 0


                    RemoteConnectProgress.Value = 0
            End If
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Shows progress as "(count/interval)". At the threshold it reloads settings from the file
    ''' named in the second column of the first FinalGroupLst row. If the list is empty, that access
    ''' throws and is logged. With str74SyncReloads set, remote commands run right after the reload.
    ''' The login is added to the server again unless LoggingOut is True.
    ''' </summary>
    Private Sub ReadClientFileTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadClientFileTmr.Tick
        Try
            ReadClientFileTmrCount += 1
            ReloadClientDisplayLbl.Text = "(" & ReadClientFileTmrCount & "/" & str66ReloadSettingsInterval & ")"

            If ReadClientFileTmrCount >= str66ReloadSettingsInterval Then

                'RELOAD CLIENT SETTINGS

                If str64ReloadClientSettings = True Then

                    FileFolderInOut.ReadClientFile(FinalGroupLst.Items(0).SubItems(1).Text)
                    If str74SyncReloads = True AndAlso (str43EnableRemoteCmds Or str65MessageEnabled = True) Then
                        FileFolderInOut.RemoteExeFile()
                    End If

                End If

                If LoggingOut = False Then
                    FileFolderInOut.AddLoginToServer(UserNameData.Text, ComputerNameData.Text)
                End If

                ReadClientFileTmrCount = 0
            End If
            ' Maximum is set on every tick because a reload can change
            ' str66ReloadSettingsInterval. The check below keeps Value within Maximum.
            ReloadClientProgress.Maximum = str66ReloadSettingsInterval

            If ReadClientFileTmrCount <= str66ReloadSettingsInterval Then
                ReloadClientProgress.Value = ReadClientFileTmrCount
            End If
            If MySQL.CheckIfDB = True Then
            End If


        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sets each counter to one below its threshold so the next tick of each timer fires its
    ''' action. For example, with an interval of 60 the counter becomes 59, and the next tick makes
    ''' it 60. Exceptions here are swallowed without logging.
    ''' </summary>
    Private Sub ReloadNowBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadNowBtn.Click
        Try
            ReadClientFileTmrCount = str66ReloadSettingsInterval - 1
            RemoteCommandsTimerCount = str44RemoteConnectionInterval - 1
            ReloadClientProgress.Value = str66ReloadSettingsInterval - 1
            RemoteConnectProgress.Value = str44RemoteConnectionInterval - 1
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Parses the login time with CDate and splits the elapsed TimeSpan. Hours and Minutes are the
    ''' remainders, so 1 day, 3 hours and 5 minutes displays as 1, 3 and 5. An unparsable time is
    ''' logged.
    ''' </summary>
    Private Sub LoggedInTimeTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoggedInTimeTmr.Tick
        Try
            Dim startTime As Date = CDate(LoginTimeData.Text)
            DaysLoggedInData.Text = (Now - startTime).Days
            HoursLoggedInData.Text = (Now - startTime).Hours
            MinutesLoggedInData.Text = (Now - startTime).Minutes
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " _
                                & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Empty handler: clicking this button does nothing.
    ''' </summary>
    Private Sub RefreshLoggedInComputersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshLoggedInComputersBtn.Click

    End Sub

    Private Sub RemoteLogoutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteLogoutBtn.Click
    End Sub

    Private Sub RemoteRestartBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRestartBtn.Click
    End Sub

    Private Sub RemoteShutdownBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteShutdownBtn.Click

    End Sub

    Private Sub RemoteLogoutBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteLogoutBtn2.Click
    End Sub

    Private Sub RemoteRestartBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRestartBtn2.Click

    End Sub

    Private Sub RemoteShutdownBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteShutdownBtn2.Click

    End Sub

    Private Sub SysTrayMenu_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' After a Yes answer, creates a "LogOff" remote enforcement for each selected computer,
    ''' reading each one by the index startCount, which counts from 0. On Error Resume Next
    ''' continues past failures. With nothing selected, the Item(0) lookup fails, is skipped, and
    ''' the loop runs zero times.
    ''' </summary>
    Private Sub RemoteLogoutBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteLogoutBtn3.Click
        On Error Resume Next

        If MsgBox("Are you sure you want to remotely logout the selected computer(s)?", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            Dim startCount As Object = 0
            Dim selectedItem = ComputersLst.SelectedItems.Item(startCount)
            For Each selectedItem In ComputersLst.SelectedItems
                FileFolderInOut.CreateRemoteEnforcement("LogOff", ComputersLst.SelectedItems.Item(startCount).text)
                startCount = startCount + 1
            Next
        End If
    End Sub

End Class
