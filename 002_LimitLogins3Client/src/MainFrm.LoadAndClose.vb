' Starts the client session when the form loads and ends it when the form closes. On load, it
' reads the share path and domain from dmn-setup.dmn and counts policies and current logins,
' either from MySQL or from files on the share, depending on CheckIfDB. It then registers the
' login and starts enforcement, sound, email and timers according to settings fields shared across
' the partial class. A user close only minimizes the window, while any other close logs the
' logout, may send an email, and removes the login and computer records. Both handlers pass
' exceptions to WriteErrorLog together with Err.Erl.
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    Private Sub MainFrm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' A user close only hides the window and cancels. The login record is removed, and the
            ' logout logged, only when Windows or the application ends the form.
            If e.CloseReason = CloseReason.UserClosing Then
                ' Minimizing and dropping the taskbar button leaves the client running out of
                ' sight, so its timers keep going.
                Me.WindowState = FormWindowState.Minimized
                Me.ShowInTaskbar = False
                e.Cancel = True
                Exit Sub
            Else
                WriteLog("Logout")

                If str34SEmailLogOut = True Then

                    SendEmail("The user " & UserNameData.Text & " has logged out.", _
                              "The user " & UserNameData.Text & " has logged out of " & ComputerNameData.Text & ". (" & Now() & ")")
                End If
                ' The login record is removed before the computer record, using the same
                ' lowercased user and machine names that the load handler stored.
                RemoveLoginFromServer(UserNameData.Text, ComputerNameData.Text)
                RemoveComputerInfoFromServer(ComputerNameData.Text)

            End If

        Catch ex As Exception
            ' Err.Erl reports the last numeric line label that ran before the failure, so it
            ' points at a line in the load handler's labelled steps.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - " & "Err#(" & Err.Number & ") - " & ex.StackTrace & " - " & "(" & Err.Description & ")")
        Finally
        End Try

    End Sub

    Private Sub MainFrm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    ''' <summary>
    ''' The order matters here: the share path, user and domain must be read before any count, and
    ''' the group list must be filled before ReadClientFile uses its first row.
    ''' </summary>
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The numeric labels inside this block exist so that Err.Erl in the catch can report how
        ' far loading got.
        Try
10:         Me.Height = 360

20:         Me.Width = 637

30:         RandomNumber = GenRandomNumber(10000, 99999)

40:         RandomNumber = DateTime.Now.ToString("MMddyyhhmmss.") & RandomNumber

50:         Me.WindowState = FormWindowState.Minimized


60:         Me.Hide()

            ' These system-event handlers are attached once per load and are not removed in this
            ' file.
            AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf PowerModeChanged
            AddHandler Microsoft.Win32.SystemEvents.SessionEnding, AddressOf SessionEnding

70:         FirstLoginTime = Now()
80:         LoginTimeData.Text = FirstLoginTime

90:         ComputersLst.View = View.Details
100:        FinalGroupLst.View = View.Details
110:        columnheader = New ColumnHeader()
120:        columnheader.Text = "Groups3"
130:        ComputersLst.Columns.Add(columnheader)

            columnheader = New ColumnHeader()
            columnheader.Text = "Priority"
            FinalGroupLst.Columns.Add(columnheader)

            columnheader = New ColumnHeader()
            columnheader.Text = "User or Group Name"
            FinalGroupLst.Columns.Add(columnheader)

            columnheader = New ColumnHeader()
            columnheader.Text = "Type"
            FinalGroupLst.Columns.Add(columnheader)

200:        ServerShareData.Text = ReadLine(My.Application.Info.DirectoryPath & "\dmn-setup.dmn", 1, "ENCRYPTION_KEY_PLACEHOLDER")
            UserNameData.Text = LCase(Environment.UserName)
            ComputerNameData.Text = LCase(Environment.MachineName)
            LoadEmailSettings()

            str1DomainName = ReadLine(My.Application.Info.DirectoryPath & "\dmn-setup.dmn", 2, "ENCRYPTION_KEY_PLACEHOLDER")


250:        CALCheck()

            ' When CheckIfDB is true, counts come from MySQL tables; otherwise they come from
            ' counting .ply and .lgn files under the share's Data folder.
            If CheckIfDB() = True Then
                DBPictureBox.Visible = True

                NoOfCALsOnShareData.Text = MySQLCountRowsInQuery("SELECT * FROM policy")
            Else

300:            If Directory.Exists(ServerShareData.Text & "\Data\Policy") Then

                    NoOfCALsOnShareData.Text = CountFiles(ServerShareData.Text & "\Data\Policy", "*.ply", False)

                Else
                    NoOfCALsOnShareData.ForeColor = Color.Red
                    NoOfCALsOnShareData.Text = "\Data\Policy does not exist!"
                End If
            End If

            If CheckIfDB() = True Then
340:            CurrentLoginsData.Text = MySQLCountRowsInQuery("SELECT * FROM computerinfo WHERE UserName='" & MySqlHelper.EscapeString(UserNameData.Text) & "' AND DomainName='" & MySqlHelper.EscapeString(str1DomainName) & "'")

            Else

350:            CurrentLoginsData.Text = CountFiles(ServerShareData.Text & "\Data\Logins\" & UserNameData.Text, "*.lgn", False)
            End If

            Dim FileVersion As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)

360:        Me.Text = "Limit Logins - " & FileVersion.FileVersion

370:        GroupsBelongingToLst.Items.Add(GetUserGroups(str1DomainName, UserNameData.Text))
400:        FindAllEnabledGroups()

            ' If no enabled group matched the user, End stops the whole application before any
            ' login is recorded.
            If FinalGroupLst.Items.Count < 1 Then
                End
            End If

            ' A width of -2 sizes each ListView column to fit both its header and its contents.
            For Each columnheader In FinalGroupLst.Columns
                columnheader.Width = -2

            Next

            ' The second subitem of the first row is the "User or Group Name" column, so that name
            ' selects which client settings are read.
            ReadClientFile(FinalGroupLst.Items.Item(0).SubItems.Item(1).Text)
            AddLoginToServer(UserNameData.Text, ComputerNameData.Text)

450:        CheckIfTrialVersion()

            FindComputerConnections()

            ' The remote-commands timer runs when either remote commands or messages are turned
            ' on.
            If str43EnableRemoteCmds = True Or str65MessageEnabled = True Then
                RemoteCmdsTmr.Enabled = True
            End If

460:        If str33SEmailLogin = True Then
                SendEmail("The user " & UserNameData.Text & " has logged in.", _
                    "The user " & UserNameData.Text & " has logged into " & ComputerNameData.Text & ". (" & Now() & ")")

            End If


            ' The current-login count was taken before AddLoginToServer ran, so with a limit of 2
            ' and 2 existing logins, 2 > 2 is false and this login is allowed, while a third
            ' existing login would trigger enforcement.
            If LoginsAllowedData.Text = "No Limit" Then
            Else
480:            If Int(CurrentLoginsData.Text) > str2LimitOfLogins Then


                    Enforcement.Show()

                    WriteLog("LoginsExceeded")

                    If str35SEmailExceeded = True Then
                        ' The exceeded-logins email is started through a timer rather than sent
                        ' here.
                        DelayEmailSend.Start()
                    End If

                    If str5EnableSound = True Then
                        ' The sound plays only if the named .wav exists in the share's Sounds
                        ' folder; a missing file is skipped silently.
                        Dim songToPlay As New System.Media.SoundPlayer

490:                    If File.Exists(ServerShareData.Text & "\Sounds\" & str6WaveFileName & ".wav") Then
                            songToPlay.SoundLocation = ServerShareData.Text & "\Sounds\" & str6WaveFileName & ".wav"

                            songToPlay.Load()

                            If str7LoopSound = True Then
                                songToPlay.PlayLooping()
                            Else
                                songToPlay.Play()
                            End If


                        End If
                    End If

                End If
            End If

520:        ProgressBarScrollTmr.Interval = ScrollBarStep(str44RemoteConnectionInterval)

550:        If str8TimeResEnabled = True Then
                ' The setting's original value is kept for display before it is converted to
                ' seconds.
                Dim strOldTimeRestrictionData As String = str9AmountOfTime
                TimeRestrictionTmr.Enabled = True

                If str10SecMinHr = "Minutes" Then
                    str9AmountOfTime = str9AmountOfTime * 60

                End If

                ' Hours are multiplied by 60 twice, so 2 Hours becomes 7200 seconds, while the
                ' label still reads "2 Hours".
                If str10SecMinHr = "Hours" Then
                    str9AmountOfTime = str9AmountOfTime * 60
                    str9AmountOfTime = str9AmountOfTime * 60
                End If

                TimeRestrictionData.Text = strOldTimeRestrictionData & " " & str10SecMinHr
                strTimeRestrictionTime = str9AmountOfTime

            End If

570:        ChangeLanguage(str67ClientLanguage)

            If str12SchEnforce = True Then
                ScheduledEnforceTmr.Enabled = True
            End If

            For Each columnheader In ComputersLst.Columns
                columnheader.Width = -2

            Next

590:        WriteLog("Login")

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - " & "Err#(" & Err.Number & ") - " & ex.StackTrace & " - " & "(" & Err.Description & ")")
        Finally
            ' FinishedLoading is set even when loading failed partway through, so other code can
            ' rely on it once this handler returns.
            FinishedLoading = True
        End Try

    End Sub

End Class
