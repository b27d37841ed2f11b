Imports System.Data.OleDb
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.security.permissions
Imports System.Windows.Forms
Imports System.threading
''' <summary>
''' Countdown form driven by CountDownSeconds: Load sets it, EnforcementTmr decrements it, the local
''' logout button forces it to 1 and a correct password resets it. SpecialEnforcementLbl is read but
''' never set here, and its text chooses both the picture and the enforcement that runs when the
''' count reaches zero.
''' </summary>
Public Class Enforcement


    ''' <summary>
    ''' Reused as the loop variable when sizing columns, so after load it points at the last column
    ''' in the list, not necessarily the one created.
    ''' </summary>
    Dim columnheader As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Remaining ticks before enforcement, shared by Load, EnforcementTmr_Tick, CancelBtn_Click and
    ''' LogoutLocallyBtn_Click.
    ''' </summary>
    Dim CountDownSeconds As Integer

    Private Sub Enforcement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The configured warning time becomes the starting count and is displayed before the
            ' first tick fires.
            CountDownSeconds = MainFrm.str3WarningTime
            CountDownLbl.Text = CountDownSeconds
            EnforcementTmr.Enabled = True
            ' The lockout screen is shown alongside this form when the setting is on; the cancel,
            ' remote-action and hibernate/suspend paths close it again.
            If MainFrm.str28LockOutScreen = True Then
                LockOutScrn.Show()
            End If
            If MainFrm.str40DateOfExpire1 = "True" Then
                RemoteLogoutBtn.Enabled = False
                RemoteRestartBtn.Enabled = False
                RemoteShutdownBtn.Enabled = False
            End If
            ' Each remote action button is enabled only when its setting string is exactly "True";
            ' any other text, including different casing, disables it.
            If MainFrm.str25SendLogOff = "True" Then
                RemoteLogoutBtn.Enabled = True
            Else
                RemoteLogoutBtn.Enabled = False
            End If
            If MainFrm.str27SendRestart = "True" Then
                RemoteRestartBtn.Enabled = True
            Else
                RemoteRestartBtn.Enabled = False
            End If
            If MainFrm.str26SendShutdown = "True" Then
                RemoteShutdownBtn.Enabled = True
            Else
                RemoteShutdownBtn.Enabled = False
            End If
            ' Details view is needed for the column header to be displayed at all.
            ComputersLst.View = View.Details
            columnheader = New System.Windows.Forms.ColumnHeader
            ' Column header will display the corresponding ListView.SubItem value.
            columnheader.Text = "Computers"
            ' Add the column to the ListView.
            ComputersLst.Columns.Add(columnheader)
            ' Resize the column. 
            For Each columnheader In ComputersLst.Columns
                ' A width of -2 makes the ListView size the column to fit its header text.
                columnheader.Width = -2
            Next
            FindComputerConnectionsLockOutScreen()

            If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                Dim objReader As Object = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                Dim strLanguage As String = objReader.ReadLine
                Dim Count As Integer
                Do While strLanguage IsNot Nothing
                    Count += 1
                    If Count = 48 Then
                        Me.Text = strLanguage
                    End If
                    If Count = 49 Then
                        EnforcementDescriptionLbl.Text = strLanguage
                    End If
                    If Count = 50 Then
                        LoggedInComputersGrp.Text = strLanguage
                    End If
                    If Count = 51 Then
                        StartupDescriptionLbl.Text = strLanguage
                    End If
                    If Count = 52 Then
                        RemoteLbl.Text = strLanguage
                    End If
                    If Count = 53 Then
                        RemoteLogoutBtn.Text = strLanguage
                    End If
                    If Count = 54 Then
                        RemoteRestartBtn.Text = strLanguage
                    End If
                    If Count = 55 Then
                        RemoteShutdownBtn.Text = strLanguage
                    End If
                    If Count = 56 Then
                        SecondsLbl.Text = strLanguage
                    End If
                    If Count = 57 Then
                        LogoutLocallyBtn.Text = strLanguage
                    End If
                    If Count = 58 Then
                        CancelBtn.Text = strLanguage
                    End If
                    If Count = 59 Then
                        PasswordLbl.Text = strLanguage
                    End If
                    strLanguage = objReader.ReadLine
                Loop
                objReader.Close()
            End If



        Catch ex As Exception
            ' Failures anywhere in loading are logged rather than shown, so a bad language file or
            ' setting can leave the form partly initialised but still running.
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try

    End Sub

    Private Sub EnforcementTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnforcementTmr.Tick
        Try

            ' The count stops at zero instead of going negative. With a warning time of 3 the
            ' label shows 2, 1, 0 on successive ticks and enforcement runs on the third; a warning
            ' time of 0 or less enforces on the first tick.
            If CountDownSeconds > 0 Then
                CountDownSeconds = CountDownSeconds - 1
            End If
            CountDownLbl.Text = CountDownSeconds
            If CountDownSeconds < 1 Then
                'Timer is expired so check which enforcement to implement.
                If SpecialEnforcementLbl.Text = "Startup" Then
                    StartupEnforcement()
                Else
                    OtherEnforcement(SpecialEnforcementLbl.Text)
                    ' Hibernate and suspend leave the session alive, so the form and both lockout
                    ' screens are closed here to let the user continue after resuming.
                    If SpecialEnforcementLbl.Text = "Force Hibernate" Or SpecialEnforcementLbl.Text = "Force Suspend" Then
                        Me.Close()
                        LockOutScrn.Close()
                        LockOutScrn2.Close()
                    End If

                End If
                ' Disabling the timer makes enforcement run once only; the count is also pinned to
                ' zero.
                EnforcementTmr.Enabled = False
                CountDownSeconds = 0
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Ends the whole application immediately, without raising form closing events.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub BringToFrontTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BringToFrontTmr.Tick
        ' Reasserted on every tick so that windows which later take the top position cannot keep
        ' covering the countdown.
        Me.TopMost = True
    End Sub

    Private Sub StopSoundBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim SoundPlay As New System.Media.SoundPlayer
            SoundPlay.Stop()
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try

    End Sub

    Private Sub RemoteLogoutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RemoteRestartBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RemoteShutdownBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click

        ' The first click only reveals the password field; making this button the AcceptButton
        ' lets Enter in that field run this handler again to check the entry.
        PasswordLbl.Enabled = True
        PasswordData.Enabled = True
        PasswordLbl.Visible = True
        PasswordData.Visible = True
        Me.AcceptButton = CancelBtn
        PasswordData.Focus()
        ' With no password configured, the handler stops here and the countdown cannot be
        ' cancelled this way.
        If MainFrm.str68Password = "" Then Exit Sub
        ' A matching password stops the countdown and closes the forms, then re-adds this user and
        ' computer on the server, undoing the removal done in Enforcement_Shown.
        If PasswordData.Text = MainFrm.str68Password Then
            EnforcementTmr.Stop()
            CountDownSeconds = MainFrm.str3WarningTime
            LockOutScrn.Close()
            Me.Close()
            AddLoginToServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
        End If


    End Sub

    Private Sub LimitLoggedInTimeTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimitLoggedInTimeTmr.Tick
        Try
            Dim dtmLoginDate As Date
            ' Throws if the login time text is not a date; the exception is logged and the
            ' displayed values keep their previous contents.
            dtmLoginDate = CDate(MainFrm.LoginTimeData.Text)
            ' These are components of the elapsed span, not totals: a login 1 day 2 hours 30
            ' minutes ago shows 1, 2 and 30, and the hours never exceed 23.
            DaysLoggedInData.Text = (Now - dtmLoginDate).Days
            HoursLoggedInData.Text = (Now - dtmLoginDate).Hours
            MinutesLoggedInData.Text = (Now - dtmLoginDate).Minutes
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try

    End Sub

    Private Sub RemoteLogoutBtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteLogoutBtn.Click
        ' Errors are skipped line by line, so with nothing selected the Item(0) lookup fails
        ' silently, the loop does not run and no message appears.
        On Error Resume Next
        Dim selectedItem As Object
        Dim intCount As Object = 0
        selectedItem = ComputersLst.SelectedItems.Item(intCount)
        ' Each selected computer gets a "LogOff" request keyed by its item text, looked up through
        ' intCount rather than the loop variable. This computer's login is then re-registered and
        ' the warning and lockout forms are closed, and intCount ends equal to the number of
        ' computers handled.
        For Each selectedItem In ComputersLst.SelectedItems
            CreateRemoteEnforcement("LogOff", ComputersLst.SelectedItems.Item(intCount).text)
            AddLoginToServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
            Me.Close()
            LockOutScrn.Close()
            LockOutScrn2.Close()
            intCount += 1
        Next
        ' The confirmation is shown only when at least one computer was processed.
        If intCount > 0 Then MsgBox("You are now permitted to use this computer.  The computer(s) you selected will be forced " & vbCrLf & "to remotely Logout.", MsgBoxStyle.Information, "You may remain logged in.")

    End Sub

    Private Sub RemoteRestartBtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRestartBtn.Click
        On Error Resume Next
        Dim selectedItem As Object
        Dim intCount As Object = 0
        selectedItem = ComputersLst.SelectedItems.Item(intCount)

        ' Same flow as the remote logout handler, sending "Reboot" for each selected computer.
        For Each selectedItem In ComputersLst.SelectedItems
            CreateRemoteEnforcement("Reboot", ComputersLst.SelectedItems.Item(intCount).text)
            AddLoginToServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
            Me.Close()
            LockOutScrn.Close()
            LockOutScrn2.Close()
            intCount += 1
        Next
        If intCount > 0 Then MsgBox("You are now permitted to use this computer.  The computer(s) you selected will be forced " & vbCrLf & "to remotely Restart.", MsgBoxStyle.Information, "You may remain logged in.")

    End Sub

    Private Sub RemoteShutdownBtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteShutdownBtn.Click
        On Error Resume Next
        Dim selectedItem As Object
        Dim intCount As Object = 0
        selectedItem = ComputersLst.SelectedItems.Item(intCount)

        ' Same flow as the remote logout handler, sending "PowerOff" for each selected computer.
        For Each selectedItem In ComputersLst.SelectedItems
            CreateRemoteEnforcement("PowerOff", ComputersLst.SelectedItems.Item(intCount).text)
            AddLoginToServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
            Me.Close()
            LockOutScrn.Close()
            LockOutScrn2.Close()
            intCount += 1
        Next
        If intCount > 0 Then MsgBox("You are now permitted to use this computer.  The computer(s) you selected will be forced " & vbCrLf & "to remotely Shutdown.", MsgBoxStyle.Information, "You may remain logged in.")

    End Sub

    Private Sub Enforcement_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Hibernate and suspend show the stop image, while "Startup" shows the double-login image.
        If SpecialEnforcementLbl.Text = "Force Hibernate" Or SpecialEnforcementLbl.Text = "Force Suspend" Then
            EnforcementPicture.Image = My.Resources.Display_2_Stop
        End If
        If SpecialEnforcementLbl.Text = "Startup" Then
            EnforcementPicture.Image = My.Resources.DoubleLogin1
        Else
            ' Remote actions are offered only in the startup case; every other enforcement
            ' disables them, whatever the settings applied in Load.
            RemoteLogoutBtn.Enabled = False
            RemoteRestartBtn.Enabled = False
            RemoteShutdownBtn.Enabled = False
            StartupDescriptionLbl.Enabled = False
        End If
        ' The login and computer records are removed from the server as soon as the form appears.
        ' The exception is hibernate or suspend with str70SuspendRemoveConnection off, where they
        ' stay registered; the cancel and remote-action paths add the login back.
        If SpecialEnforcementLbl.Text = "Force Hibernate" Or SpecialEnforcementLbl.Text = "Force Suspend" Then
            If MainFrm.str70SuspendRemoveConnection = True Then
                RemoveLoginFromServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
                RemoveComputerInfoFromServer(MainFrm.ComputerNameData.Text)
            End If
        Else
            RemoveLoginFromServer(MainFrm.UserNameData.Text, MainFrm.ComputerNameData.Text)
            RemoveComputerInfoFromServer(MainFrm.ComputerNameData.Text)
        End If

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            ' Clicking the speaker swaps its icon to the muted image.
            PictureBox1.Image = My.Resources.Computer_Speaker_Black_Delete
            Dim SoundPlay As New System.Media.SoundPlayer
            SoundPlay.Stop()

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try

    End Sub

    Private Sub LogoutLocallyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoutLocallyBtn.Click
        ' Setting the count to 1 makes the next timer tick decrement it to zero and enforce at
        ' once, instead of waiting out the warning.
        CountDownSeconds = 1
    End Sub
End Class
