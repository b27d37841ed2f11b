' Loads the saved client settings for one user or group into the controls of Form1, from MySQL
' when CheckIfDB returns True and otherwise from an encrypted .ini file. Both paths fill the same
' controls, but the database reads fixed column positions of a clientsettings row, while the file
' path matches each line by its 1-based line number. After either path, the schedule and sound
' summary labels are rebuilt from the controls just filled. Any exception is written to the error
' log and not rethrown, so controls set before the failure keep their new values and later ones
' keep their old values.
Imports System.IO
Imports System.DirectoryServices.ActiveDirectory
Imports System.Text
Imports MySql.Data.MySqlClient


Partial Module FileFolderInOut
    ''' <summary>
    ''' strUserIsSelected picks the kind of record. True selects the "User" key and the "Users"
    ''' folder, and False selects "Group" and "Groups". The function has no Return statement, so
    ''' callers get Nothing on every path; its only effect is on Form1.
    ''' </summary>
    Public Function ReadClientFile(strUserName As String, strUserIsSelected As Boolean)
        ' Counts the rows the database query returns, so that a user or group with no saved row
        ' falls back to global defaults.
        Dim i As Integer
        Try
            Dim strTypeOfUsers As String
            Dim strTypeOfUserslng As String
            ' The short form is the dbTypeOfUserGroup value in the database, and the plural is the
            ' folder name in the file path. For example, ("Sales", False) queries
            ' dbTypeOfUserGroup = "Group" and reads ...\Ini\Groups\Sales.ini.
            If strUserIsSelected = True Then
                strTypeOfUserslng = "Users"
                strTypeOfUsers = "User"
            Else
                strTypeOfUserslng = "Groups"
                strTypeOfUsers = "Group"
            End If
            If CheckIfDB() = True Then
                ' The row is identified by name, type and the domain currently shown in
                ' DomainsCombo. The same name under another domain or type is a separate record.
                Dim selectSQL As String = "SELECT * FROM clientsettings" & " " & _
                "WHERE dbUserGroup=@UserGroup AND dbTypeOfUserGroup=@TypeOfUserGroup" & _
                " AND " & "db1DomainName=@DomainName"
                ' LoadDBSettings supplies the connection string for a new connection on every
                ' call.
                Dim conn As MySqlConnection = New MySqlConnection(MySQL.LoadDBSettings())
                Dim cmd As New MySqlCommand(selectSQL, conn)
                ' All three values are bound as parameters rather than concatenated into the SQL
                ' text.
                cmd.Parameters.AddWithValue("@UserGroup", strUserName)
                cmd.Parameters.AddWithValue("@TypeOfUserGroup", strTypeOfUsers)
                cmd.Parameters.AddWithValue("@DomainName", Form1.DomainsCombo.Text)
                conn.Open()
                Dim rdr As MySqlDataReader = cmd.ExecuteReader()
                i = 0
                ' Each matching row overwrites the same controls, so if several rows match, the
                ' last row read wins.
                Do While rdr.Read()
                    i = i + 1
                    ' Column 4 feeds both the editable limit combo and its display label, so the
                    ' two start out equal.
                    Form1.LimitOfLoginsCmbo.Text = rdr.GetString(4)
                    Form1.LoginsAllowedData.Text = rdr.GetString(4)

                    Form1.SecondsData.Text = rdr.GetString(5)
                    Form1.WarningTimeCmbo.Text = rdr.GetString(5)

                    Form1.ActionData.Text = rdr.GetString(6)
                    ' Only an exact, case-sensitive match checks one of the six action options.
                    ' Any other text only appears in ActionData and leaves the options as they
                    ' were.
                    If rdr.GetString(6) = "LogOff" Then
                        Form1.LogOffOptn.Checked = True
                    End If
                    If rdr.GetString(6) = "Reboot" Then
                        Form1.RebootOptn.Checked = True
                    End If
                    If rdr.GetString(6) = "PowerOff" Then
                        Form1.PowerOffOptn.Checked = True
                    End If
                    If rdr.GetString(6) = "Force LogOff" Then
                        Form1.ForceLogOffOptn.Checked = True
                    End If
                    If rdr.GetString(6) = "Force Reboot" Then
                        Form1.ForceRebootOptn.Checked = True
                    End If
                    If rdr.GetString(6) = "Force PowerOff" Then
                        Form1.ForcePowerOffOptn.Checked = True
                    End If

                    ' GetString returns text that VB converts implicitly to Boolean. "True",
                    ' "False" or a numeric string work; any other text throws, and the Catch below
                    ' stops loading there.
                    Form1.EnableSoundChk.Checked = rdr.GetString(7)

                    Form1.EnableSoundCmbo.Text = rdr.GetString(8)

                    Form1.LoopChk.Checked = rdr.GetString(9)

                    Form1.TimeRestrictionChk.Checked = rdr.GetString(10)

                    Form1.TimeRestrictionCmbo.Text = rdr.GetString(11)
                    ' The Disabled text is set first, so each unit branch below overwrites it only
                    ' when the restriction is checked. For example, column 11 = "30" and column 12
                    ' = "Minutes" give "30 Minutes". If column 12 matches no unit and the box is
                    ' checked, the label keeps its previous text.
                    If Form1.TimeRestrictionChk.Checked = False Then
                        Form1.TimeRestrictionData.Text = Form1.langDisabled
                    End If

                    If rdr.GetString(12) = "Seconds" Then
                        Form1.SecondsOptn.Checked = True
                        If Form1.TimeRestrictionChk.Checked = True Then
                            Form1.TimeRestrictionData.Text = rdr.GetString(11) & " Seconds"
                        End If
                    End If
                    If rdr.GetString(12) = "Minutes" Then
                        Form1.MinutesOptn.Checked = True
                        If Form1.TimeRestrictionChk.Checked = True Then
                            Form1.TimeRestrictionData.Text = rdr.GetString(11) & " Minutes"
                        End If
                    End If
                    If rdr.GetString(12) = "Hours" Then
                        Form1.HoursOptn.Checked = True
                        If Form1.TimeRestrictionChk.Checked = True Then
                            Form1.TimeRestrictionData.Text = rdr.GetString(11) & " Hours"
                        End If
                    End If

                    Form1.TimeResEnforceCmbo.Text = rdr.GetString(13)

                    Form1.ScheduleChk.Checked = rdr.GetString(14)

                    ' Column 15 is skipped between the schedule flag and Sunday, as are 31–34,
                    ' 40–44, 58–60 and 65. Those columns are never applied here.
                    Form1.SchSundayChk.Checked = rdr.GetString(16)

                    Form1.SchMondayChk.Checked = rdr.GetString(17)

                    Form1.SchTuesdayChk.Checked = rdr.GetString(18)

                    Form1.SchWednesdayChk.Checked = rdr.GetString(19)

                    Form1.SchThursdayChk.Checked = rdr.GetString(20)

                    Form1.SchFridayChk.Checked = rdr.GetString(21)

                    Form1.SchSaturdayChk.Checked = rdr.GetString(22)

                    Form1.ScheduleEnforceCmbo.Text = rdr.GetString(23)

                    Form1.SystrayChk.Checked = rdr.GetString(24)

                    Form1.AlloweClearChk.Checked = rdr.GetString(25)

                    Form1.AllowADInfoChk.Checked = rdr.GetString(26)

                    Form1.AllowSendLogOffChk.Checked = rdr.GetString(27)

                    Form1.AllowSendShutdownChk.Checked = rdr.GetString(28)

                    Form1.AllowSendRestartChk.Checked = rdr.GetString(29)

                    Form1.EnableLockoutScrnChk.Checked = rdr.GetString(30)

                    Form1.EmailOpt1Chk.Checked = rdr.GetString(35)
                    Form1.EmailOpt2Chk.Checked = rdr.GetString(36)
                    Form1.EmailOpt3Chk.Checked = rdr.GetString(37)
                    Form1.EmailOpt4Chk.Checked = rdr.GetString(38)
                    Form1.EmailOpt5Chk.Checked = rdr.GetString(39)

                    Form1.RemoteCommandsEnabledChk.Checked = rdr.GetString(45)

                    Form1.CheckInIntervalData.Text = rdr.GetString(46)

                    Form1.AutomaticRemoteCommandsOptn.Checked = rdr.GetString(47)
                    ' These two lines keep the static-interval option the opposite of the
                    ' automatic option.
                    If Form1.AutomaticRemoteCommandsOptn.Checked = False Then
                        Form1.SpecifyStaticIntervalOptn.Checked = True
                    End If
                    If Form1.AutomaticRemoteCommandsOptn.Checked = True Then
                        Form1.SpecifyStaticIntervalOptn.Checked = False
                    End If
                    ' The string is converted implicitly to Integer. A value outside the slider's
                    ' Minimum–Maximum range makes the TrackBar throw, which ends loading in the
                    ' Catch.
                    Form1.PrioritySlider.Value = rdr.GetString(48)
                    Form1.PriorityData.Text = rdr.GetString(48)

                    Form1.ScheduleHrCmbo.Text = rdr.GetString(49)
                    Form1.ScheduleMinCmbo.Text = rdr.GetString(50)
                    Form1.ScheduleAmCmbo.Text = rdr.GetString(51)

                    Form1.TimeEnableSoundChk.Checked = rdr.GetString(52)
                    Form1.TimeEnableSoundCmbo.Text = rdr.GetString(53)
                    Form1.TimeLoopChk.Checked = rdr.GetString(54)

                    Form1.SchEnableSoundChk.Checked = rdr.GetString(55)
                    Form1.SchEnableSoundCmbo.Text = rdr.GetString(56)
                    Form1.SchLoopChk.Checked = rdr.GetString(57)

                    Form1.ReloadClientSettingsChk.Checked = rdr.GetString(61)
                    Form1.MessageIntervalChk.Checked = rdr.GetString(62)
                    Form1.ReloadSettingsIntervalData.Text = rdr.GetString(63)
                    Form1.ClientLanguageCmbo.Text = rdr.GetString(64)
                    Form1.WanChkEnabled.Checked = rdr.GetString(66)
                    Form1.SuspendRemoveConnectionOptn1.Checked = rdr.GetString(67)
                    Form1.AfterClientAwakesEnforce.Checked = rdr.GetString(68)
                    Form1.SuspendRemoveConnectionOptn2.Checked = rdr.GetString(69)
                    Form1.AllowSuspendChk.Checked = rdr.GetString(70)
                    Form1.SyncRemoteCheckin.Checked = rdr.GetString(71)
                    Form1.PoolDBConnections.Checked = rdr.GetString(72)
                Loop

                ' When no row matched, SetGlobalDefaults runs. The summary labels further down are
                ' then built from whatever state it leaves.
                If i = 0 Then
                    SetGlobalDefaults()
                End If

                ' The reader is closed before its connection, which it depends on.
                rdr.Close()
                conn.Close()

            Else
                ' Every line is decrypted with the key SaveSettings writes the file with.
                Const Pass As String = "YOUR_ENCRYPTION_KEY"
                ' Declared as Object, so ReadLine and Close are late-bound at run time. A missing
                ' file throws and is only logged; unlike the database path, this path never
                ' applies defaults.
                Dim ReadLine As Object = New StreamReader(Form1.DirectoryData.Text & "\Ini\" & strTypeOfUserslng & "\" & strUserName & ".ini")
                Dim line As String = ReadLine.ReadLine
                Dim numofline As Integer
                Do While Not line Is Nothing
                    numofline = numofline + 1
                    If numofline = 2 Then
                        Form1.LimitOfLoginsCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 2 Then
                        Form1.LoginsAllowedData.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 3 Then
                        Form1.SecondsData.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 3 Then
                        Form1.WarningTimeCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 4 Then
                        Form1.ActionData.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 4 Then
                        If Crypto.Decrypt(line, Pass) = "LogOff" Then
                            Form1.LogOffOptn.Checked = True
                        End If
                        If Crypto.Decrypt(line, Pass) = "Reboot" Then
                            Form1.RebootOptn.Checked = True
                        End If
                        If Crypto.Decrypt(line, Pass) = "PowerOff" Then
                            Form1.PowerOffOptn.Checked = True
                        End If
                        If Crypto.Decrypt(line, Pass) = "Force LogOff" Then
                            Form1.ForceLogOffOptn.Checked = True
                        End If
                        If Crypto.Decrypt(line, Pass) = "Force Reboot" Then
                            Form1.ForceRebootOptn.Checked = True
                        End If
                        If Crypto.Decrypt(line, Pass) = "Force PowerOff" Then
                            Form1.ForcePowerOffOptn.Checked = True
                        End If
                    End If

                    If numofline = 5 Then
                        Form1.EnableSoundChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 6 Then
                        Form1.EnableSoundCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 7 Then
                        Form1.LoopChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 8 Then
                        Form1.TimeRestrictionChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 9 Then
                        Form1.TimeRestrictionCmbo.Text = Crypto.Decrypt(line, Pass)
                        If Form1.TimeRestrictionChk.Checked = True Then
                            Form1.TimeRestrictionData.Text = Crypto.Decrypt(line, Pass)
                        Else
                            Form1.TimeRestrictionData.Text = Form1.langDisabled
                        End If
                    End If

                    If numofline = 10 Then
                        If Crypto.Decrypt(line, Pass) = "Seconds" Then
                            Form1.SecondsOptn.Checked = True
                            If Form1.TimeRestrictionChk.Checked = True Then
                                Form1.TimeRestrictionData.Text = Form1.TimeRestrictionData.Text & " Seconds"
                            End If
                        End If
                        If Crypto.Decrypt(line, Pass) = "Minutes" Then
                            Form1.MinutesOptn.Checked = True
                            If Form1.TimeRestrictionChk.Checked = True Then
                                Form1.TimeRestrictionData.Text = Form1.TimeRestrictionData.Text & " Minutes"
                            End If
                        End If
                        If Crypto.Decrypt(line, Pass) = "Hours" Then
                            Form1.HoursOptn.Checked = True
                            If Form1.TimeRestrictionChk.Checked = True Then
                                Form1.TimeRestrictionData.Text = Form1.TimeRestrictionData.Text & " Hours"
                            End If
                        End If
                    End If

                    If numofline = 11 Then
                        Form1.TimeResEnforceCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 12 Then
                        Form1.ScheduleChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 14 Then
                        Form1.SchSundayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 15 Then
                        Form1.SchMondayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 16 Then
                        Form1.SchTuesdayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 17 Then
                        Form1.SchWednesdayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 18 Then
                        Form1.SchThursdayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 19 Then
                        Form1.SchFridayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 20 Then
                        Form1.SchSaturdayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 21 Then
                        Form1.ScheduleEnforceCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 22 Then
                        Form1.SystrayChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 23 Then
                        Form1.AlloweClearChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 24 Then
                        Form1.AllowADInfoChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 25 Then
                        Form1.AllowSendLogOffChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 26 Then
                        Form1.AllowSendShutdownChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 27 Then
                        Form1.AllowSendRestartChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 28 Then
                        Form1.EnableLockoutScrnChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 33 Then
                        Form1.EmailOpt1Chk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 34 Then
                        Form1.EmailOpt2Chk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 35 Then
                        Form1.EmailOpt3Chk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 36 Then
                        Form1.EmailOpt4Chk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 37 Then
                        Form1.EmailOpt5Chk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 43 Then
                        Form1.RemoteCommandsEnabledChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 44 Then
                        Form1.CheckInIntervalData.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 45 Then
                        Form1.AutomaticRemoteCommandsOptn.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If Form1.AutomaticRemoteCommandsOptn.Checked = False Then
                        Form1.SpecifyStaticIntervalOptn.Checked = True
                    End If
                    If Form1.AutomaticRemoteCommandsOptn.Checked = True Then
                        Form1.SpecifyStaticIntervalOptn.Checked = False
                    End If
                    If numofline = 46 Then
                        ' Like the database path, this relies on implicit conversion to Integer,
                        ' and an out-of-range value throws from the slider.
                        Form1.PrioritySlider.Value = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 46 Then
                        Form1.PriorityData.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 51 Then
                        Form1.ScheduleHrCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 52 Then
                        Form1.ScheduleMinCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 53 Then
                        Form1.ScheduleAmCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 55 Then
                        Form1.TimeEnableSoundChk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 56 Then
                        Form1.TimeEnableSoundCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 57 Then
                        Form1.TimeLoopChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 58 Then
                        Form1.SchEnableSoundChk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 59 Then
                        Form1.SchEnableSoundCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 60 Then
                        Form1.SchLoopChk.Checked = Crypto.Decrypt(line, Pass)
                    End If

                    If numofline = 64 Then
                        Form1.ReloadClientSettingsChk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 65 Then
                        Form1.MessageIntervalChk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 66 Then
                        Form1.ReloadSettingsIntervalData.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 67 Then
                        Form1.ClientLanguageCmbo.Text = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 69 Then
                        Form1.WanChkEnabled.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 70 Then
                        Form1.SuspendRemoveConnectionOptn1.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 71 Then
                        Form1.AfterClientAwakesEnforce.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 72 Then
                        Form1.SuspendRemoveConnectionOptn2.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 73 Then
                        Form1.AllowSuspendChk.Checked = Crypto.Decrypt(line, Pass)
                    End If
                    If numofline = 74 Then
                        ' An empty 74th line leaves SyncRemoteCheckin unchanged instead of being
                        ' decrypted. A file with fewer than 74 lines also leaves it unchanged.
                        If String.IsNullOrEmpty(line) = False Then
                            Form1.SyncRemoteCheckin.Checked = Crypto.Decrypt(line, Pass)
                        End If
                    End If

                    ' Advances to the next line. ReadLine returns Nothing at end of file, which
                    ' ends the loop.
                    line = ReadLine.ReadLine()
                Loop
                ReadLine.Close()
                ' The file path has no stored value for connection pooling, so it always clears
                ' this option, while the database path reads column 72.
                Form1.PoolDBConnections.Checked = False
            End If

            ' These summaries run after either path, and after the defaults, so they reflect the
            ' final control state. For example, "10", "30" and "PM" give "10:30 PM".
            If Form1.ScheduleChk.Checked = True Then
                Form1.ScheduledLogOffData.Text = Form1.ScheduleHrCmbo.Text & ":" & Form1.ScheduleMinCmbo.Text & " " & Form1.ScheduleAmCmbo.Text
            Else
                Form1.ScheduledLogOffData.Text = Form1.langDisabled
            End If
            If Form1.EnableSoundChk.Checked = True Then
                Form1.SoundData.Text = Form1.EnableSoundCmbo.Text
            Else
                Form1.SoundData.Text = Form1.langDisabled
            End If
        Catch ex As Exception
            ' The error is logged with its stack trace and swallowed. Nothing is rethrown to the
            ' caller, and the summary labels above are skipped when an earlier line failed.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Function

End Module
