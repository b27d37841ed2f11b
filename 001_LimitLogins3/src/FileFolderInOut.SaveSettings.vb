' Saves one user's or group's client settings, read straight off Form1's controls, either into a
' MySQL table or into an encrypted settings file per name. CheckIfDB chooses the store once per
' call. In the database path, the name, the User/Group type and the selected domain together form
' the row key, and a count query decides between a full INSERT and an UPDATE of the same values.
' In the file path, each setting is encrypted with Crypto.Encrypt and written on its own line in a
' fixed order, so any reader of the file depends on that order. Failures in either path are caught
' and passed to WriteErrorLog.
Imports System.IO
Imports MySql.Data.MySqlClient
Partial Module FileFolderInOut

    ''' <summary>
    ''' strName is the user or group name; strUserIsUsed True stores it as a user, False as a group.
    ''' The function declares no return type and returns Nothing on every path, so a caller cannot
    ''' tell a completed save from one that failed and was logged.
    ''' </summary>
    Public Function SaveSettings(ByVal strName As String, ByVal strUserIsUsed As Boolean)
        ' True sends the settings to the clientsettings table; any other result writes the
        ' settings file instead.
        If CheckIfDB() = True Then
            ' Both stay Nothing if none of their options is checked, and Nothing concatenates as
            ' an empty string in the SQL below.
            Dim strLimitType, strTime As String
            ' Any exception from here through the insert or update ends the save and is logged.
            ' The return value is the same as on success.
            Try
                ' The checks do not exclude each other: each checked option overwrites the value,
                ' so if several were checked the one later in this list would win.
                If Form1.LogOffOptn.Checked = True Then strLimitType = "LogOff"
                If Form1.RebootOptn.Checked = True Then strLimitType = "Reboot"
                If Form1.PowerOffOptn.Checked = True Then strLimitType = "PowerOff"
                If Form1.ForceLogOffOptn.Checked = True Then strLimitType = "Force LogOff"
                If Form1.ForceRebootOptn.Checked = True Then strLimitType = "Force Reboot"
                If Form1.ForcePowerOffOptn.Checked = True Then strLimitType = "Force PowerOff"

                ' The same pattern picks the unit for the time restriction amount: Seconds,
                ' Minutes or Hours.
                If Form1.SecondsOptn.Checked = True Then strTime = "Seconds"
                If Form1.MinutesOptn.Checked = True Then strTime = "Minutes"
                If Form1.HoursOptn.Checked = True Then strTime = "Hours"

                ' The type is a fixed literal, so unlike the name and the form text it goes into
                ' the SQL without escaping.
                Dim strUserType As String
                If strUserIsUsed = True Then
                    strUserType = "User"
                Else
                    strUserType = "Group"
                End If

                ' Tests whether a row exists for the composite key of name, type and domain. Typed
                ' values pass through MySqlHelper.EscapeString, so a quote in a name such as
                ' O'Brien becomes an escaped quote instead of ending the literal. A count of zero
                ' leads to the INSERT; any other count leads to the UPDATE.
                If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & MySqlHelper.EscapeString(strName) & "' AND dbTypeOfUserGroup = '" & strUserType & "' AND db1DomainName = '" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "'") = 0 Then

                    ' The INSERT names no columns, so the VALUES order must match the table's
                    ' column order exactly; the leading unquoted null fills the first column.
                    ' Checkbox states concatenate as True or False text, the slider as its
                    ' integer, and the specific time is built as hour:minute AM/PM, for example
                    ' 7:30 PM. Each quoted 'null' holds the place of a column this form does not
                    ' set and is stored as the text null.
                    MySQLupdateRecord("INSERT INTO clientsettings VALUES (null,'" & MySqlHelper.EscapeString(strName) & "'," & _
                        "'" & strUserType & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.LimitOfLoginsCmbo.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.WarningTimeCmbo.Text) & "'," & _
                     "'" & strLimitType & "'," & _
                     "'" & Form1.EnableSoundChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.EnableSoundCmbo.Text) & "'," & _
                     "'" & Form1.LoopChk.Checked & "'," & _
                     "'" & Form1.TimeRestrictionChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.TimeRestrictionCmbo.Text) & "'," & _
                     "'" & strTime & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.TimeResEnforceCmbo.Text) & "'," & _
                     "'" & Form1.ScheduleChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ScheduleHrCmbo.Text) & ":" & MySqlHelper.EscapeString(Form1.ScheduleMinCmbo.Text) & " " & MySqlHelper.EscapeString(Form1.ScheduleAmCmbo.Text) & "'," & _
                     "'" & Form1.SchSundayChk.Checked & "'," & _
                     "'" & Form1.SchMondayChk.Checked & "'," & _
                     "'" & Form1.SchTuesdayChk.Checked & "'," & _
                     "'" & Form1.SchWednesdayChk.Checked & "'," & _
                     "'" & Form1.SchThursdayChk.Checked & "'," & _
                     "'" & Form1.SchFridayChk.Checked & "'," & _
                     "'" & Form1.SchSaturdayChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ScheduleEnforceCmbo.Text) & "'," & _
                     "'" & Form1.SystrayChk.Checked & "'," & _
                     "'" & Form1.AlloweClearChk.Checked & "'," & _
                     "'" & Form1.AllowADInfoChk.Checked & "'," & _
                     "'" & Form1.AllowSendLogOffChk.Checked & "'," & _
                     "'" & Form1.AllowSendShutdownChk.Checked & "'," & _
                     "'" & Form1.AllowSendRestartChk.Checked & "'," & _
                     "'" & Form1.EnableLockoutScrnChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.EmailServerData.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.EmailToData.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.EmailFromData.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.EmailAuthData.Text) & "'," & _
                     "'" & Form1.EmailOpt1Chk.Checked & "'," & _
                     "'" & Form1.EmailOpt2Chk.Checked & "'," & _
                     "'" & Form1.EmailOpt3Chk.Checked & "'," & _
                     "'" & Form1.EmailOpt4Chk.Checked & "'," & _
                     "'" & Form1.EmailOpt5Chk.Checked & "'," & _
                     "'null'," & _
                     "'" & MySqlHelper.EscapeString(Form1.DirectoryData.Text) & "'," & _
                     "'null'," & _
                     "'" & SetTrialForClient() & "'," & _
                     "'null'," & _
                     "'" & Form1.RemoteCommandsEnabledChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.CheckInIntervalData.Text) & "'," & _
                     "'" & Form1.AutomaticRemoteCommandsOptn.Checked & "'," & _
                     "'" & Form1.PrioritySlider.Value & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ScheduleHrCmbo.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ScheduleMinCmbo.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ScheduleAmCmbo.Text) & "'," & _
                     "'" & Form1.TimeEnableSoundChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.TimeEnableSoundCmbo.Text) & "'," & _
                     "'" & Form1.TimeLoopChk.Checked & "'," & _
                     "'" & Form1.SchEnableSoundChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.SchEnableSoundCmbo.Text) & "'," & _
                     "'" & Form1.SchLoopChk.Checked & "'," & _
                     "'null'," & _
                     "'null'," & _
                     "'null'," & _
                     "'" & Form1.ReloadClientSettingsChk.Checked & "'," & _
                     "'" & Form1.MessageIntervalChk.Checked & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ReloadSettingsIntervalData.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ClientLanguageCmbo.Text) & "'," & _
                     "'" & MySqlHelper.EscapeString(Form1.ClientPassword) & "'," & _
                     "'" & Form1.WanChkEnabled.Checked & "'," & _
                     "'" & Form1.SuspendRemoveConnectionOptn1.Checked & "'," & _
                     "'" & Form1.AfterClientAwakesEnforce.Checked & "'," & _
                     "'" & Form1.SuspendRemoveConnectionOptn2.Checked & "'," & _
                     "'" & Form1.AllowSuspendChk.Checked & "'," & _
                     "'" & Form1.SyncRemoteCheckin.Checked & "'," & _
                     "'" & Form1.PoolDBConnections.Checked & "')")

                Else

                    ' Rewrites every form-driven column of the row matched by the same three key
                    ' values as the count query, so this WHERE clause must stay in step with that
                    ' query. Columns left out of the list, such as the numbers skipped between
                    ' db46Priority and db51ScheduleHour, keep whatever the row already holds.
                    ' SetTrialForClient is called again here, so db41DateOfExpire is rewritten on
                    ' every save.
                    MySQLupdateRecord("UPDATE clientsettings SET " & _
                    "db2LimitOfLogins='" & MySqlHelper.EscapeString(Form1.LimitOfLoginsCmbo.Text) & "', " & _
                    "db3WarningTime='" & MySqlHelper.EscapeString(Form1.WarningTimeCmbo.Text) & "', " & _
                    "db4LLEnforcement='" & strLimitType & "', " & _
                    "db5EnableSound='" & Form1.EnableSoundChk.Checked & "', " & _
                    "db6WaveFileName='" & MySqlHelper.EscapeString(Form1.EnableSoundCmbo.Text) & "', " & _
                    "db7LoopSound='" & Form1.LoopChk.Checked & "', " & _
                    "db8TimeResEnabled='" & Form1.TimeRestrictionChk.Checked & "', " & _
                    "db9AmountOfTime='" & MySqlHelper.EscapeString(Form1.TimeRestrictionCmbo.Text) & "', " & _
                    "db10SecMinHr='" & strTime & "', " & _
                    "db11TimeRestriction='" & MySqlHelper.EscapeString(Form1.TimeResEnforceCmbo.Text) & "', " & _
                    "db12SchEnforce='" & Form1.ScheduleChk.Checked & "', " & _
                    "db13SpecificTime='" & MySqlHelper.EscapeString(Form1.ScheduleHrCmbo.Text) & ":" & MySqlHelper.EscapeString(Form1.ScheduleMinCmbo.Text) & " " & MySqlHelper.EscapeString(Form1.ScheduleAmCmbo.Text) & "', " & _
                    "db14Sunday='" & Form1.SchSundayChk.Checked & "', " & _
                    "db15Monday='" & Form1.SchMondayChk.Checked & "', " & _
                    "db16Tuesday='" & Form1.SchTuesdayChk.Checked & "', " & _
                    "db17Wednesday='" & Form1.SchWednesdayChk.Checked & "', " & _
                    "db18Thursday='" & Form1.SchThursdayChk.Checked & "', " & _
                    "db19Friday='" & Form1.SchFridayChk.Checked & "', " & _
                    "db20Saturday='" & Form1.SchSaturdayChk.Checked & "', " & _
                    "db21SchEnfEnforcement='" & MySqlHelper.EscapeString(Form1.ScheduleEnforceCmbo.Text) & "', " & _
                    "db22DisableClientIcon='" & Form1.SystrayChk.Checked & "', " & _
                    "db23ClearConnections='" & Form1.AlloweClearChk.Checked & "', " & _
                    "db24ViewADInfo='" & Form1.AllowADInfoChk.Checked & "', " & _
                    "db25SendLogOff='" & Form1.AllowSendLogOffChk.Checked & "', " & _
                    "db26SendShutdown='" & Form1.AllowSendShutdownChk.Checked & "', " & _
                    "db27SendRestart='" & Form1.AllowSendRestartChk.Checked & "', " & _
                    "db28LockOutScreen='" & Form1.EnableLockoutScrnChk.Checked & "', " & _
                    "db29EmailServer='" & MySqlHelper.EscapeString(Form1.EmailServerData.Text) & "', " & _
                    "db30EmailTo='" & MySqlHelper.EscapeString(Form1.EmailToData.Text) & "', " & _
                    "db31EmailFrom='" & MySqlHelper.EscapeString(Form1.EmailFromData.Text) & "', " & _
                    "db32EmailName='" & MySqlHelper.EscapeString(Form1.EmailAuthData.Text) & "', " & _
                    "db33SEmailLogin='" & Form1.EmailOpt1Chk.Checked & "', " & _
                    "db34SEmailLogOut='" & Form1.EmailOpt2Chk.Checked & "', " & _
                    "db35SEmailExceeded='" & Form1.EmailOpt3Chk.Checked & "', " & _
                    "db36SEmailTimeRestriction='" & Form1.EmailOpt4Chk.Checked & "', " & _
                    "db37SEmailSpecificTime='" & Form1.EmailOpt5Chk.Checked & "', " & _
                    "db39ServerSharePath='" & MySqlHelper.EscapeString(Form1.DirectoryData.Text) & "', " & _
                    "db41DateOfExpire='" & SetTrialForClient() & "', " & _
                    "db43EnableRemoteCmds='" & Form1.RemoteCommandsEnabledChk.Checked & "', " & _
                    "db44RemoteConnectionInterval='" & MySqlHelper.EscapeString(Form1.CheckInIntervalData.Text) & "', " & _
                    "db45AutomaticRemoteInterval='" & Form1.AutomaticRemoteCommandsOptn.Checked & "', " & _
                    "db46Priority='" & Form1.PrioritySlider.Value & "', " & _
                    "db51ScheduleHour='" & MySqlHelper.EscapeString(Form1.ScheduleHrCmbo.Text) & "', " & _
                    "db52ScheduleMinute='" & MySqlHelper.EscapeString(Form1.ScheduleMinCmbo.Text) & "', " & _
                    "db53ScheduleAmPm='" & MySqlHelper.EscapeString(Form1.ScheduleAmCmbo.Text) & "', " & _
                    "db55TimeEnableSoundChk='" & Form1.TimeEnableSoundChk.Checked & "', " & _
                    "db56TimeEnableSoundCmbo='" & MySqlHelper.EscapeString(Form1.TimeEnableSoundCmbo.Text) & "', " & _
                    "db57TimeLoopChk='" & Form1.TimeLoopChk.Checked & "', " & _
                    "db58SchEnableSoundChk='" & Form1.SchEnableSoundChk.Checked & "', " & _
                    "db59SchEnableSoundCmbo='" & MySqlHelper.EscapeString(Form1.SchEnableSoundCmbo.Text) & "', " & _
                    "db60SchLoopChk='" & Form1.SchLoopChk.Checked & "', " & _
                    "db64ReloadClientSettings='" & Form1.ReloadClientSettingsChk.Checked & "', " & _
                    "db65MessageEnabled='" & Form1.MessageIntervalChk.Checked & "', " & _
                    "db66ReloadSettingsInterval='" & MySqlHelper.EscapeString(Form1.ReloadSettingsIntervalData.Text) & "', " & _
                    "db67ClientLanguage='" & MySqlHelper.EscapeString(Form1.ClientLanguageCmbo.Text) & "', " & _
                    "db68Password='" & MySqlHelper.EscapeString(Form1.ClientPassword) & "', " & _
                    "db69WANEnabled='" & Form1.WanChkEnabled.Checked & "', " & _
                    "db70SuspendRemoveConnection='" & Form1.SuspendRemoveConnectionOptn1.Checked & "', " & _
                    "db71AfterClientAwakesEnforce='" & Form1.AfterClientAwakesEnforce.Checked & "', " & _
                    "db72LeaveSuspendConnection='" & Form1.SuspendRemoveConnectionOptn2.Checked & "', " & _
                    "db73RemoteSuspendEnabled='" & Form1.AllowSuspendChk.Checked & "', " & _
                    "db74SyncReloads='" & Form1.SyncRemoteCheckin.Checked & "', " & _
                    "db75PoolConnection='" & Form1.PoolDBConnections.Checked & "' " & _
                    "WHERE dbUserGroup='" & MySqlHelper.EscapeString(strName) & "' AND dbTypeOfUserGroup='" & strUserType & "' AND db1DomainName='" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "'")

                End If
            Catch ex As Exception
                ' The log line combines Err's number and description with the .NET stack trace of
                ' the exception.
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            End Try
        Else
            ' The file path runs only when the database is not used; an exception stops the
            ' writing at the point where it occurs and is logged below.
            Try
                ' Only users get a policy marker; groups go straight to the settings file.
                If strUserIsUsed = True Then
                    ' The marker lives under the application's own folder in Ini\Policy, named
                    ' after the user with a .ply extension, and is written only when this
                    ' existence check on that path returns False.
                    If Directory.Exists(My.Application.Info.DirectoryPath & "\Ini\Policy\" & strName & ".ply") = False Then

                        ' Declared As Object, so the StreamWriter calls below are late bound and
                        ' resolved at run time.
                        Dim PolyWriter As Object
                        PolyWriter = New StreamWriter(My.Application.Info.DirectoryPath & "\Ini\Policy\" & strName & ".ply")
                        PolyWriter.WriteLine("Policy File, Do Not Delete.  Program my become unstable if deleted!")
                        ' Closing flushes the single line and releases the handle before the
                        ' settings file is opened.
                        PolyWriter.Close()

                    End If
                End If


                ' Settings files are split into Users and Groups folders under the directory typed
                ' in DirectoryData, so the same name can have one file of each type. Unlike the
                ' database key, the path does not include the domain, so saving the same name for
                ' another domain replaces the file.
                Dim strFolderName As String
                If strUserIsUsed = True Then
                    strFolderName = "Users"
                Else
                    strFolderName = "Groups"
                End If

                If Directory.Exists(Form1.DirectoryData.Text & "\Ini\" & strFolderName & "\" & strName & ".ini") = True Then
                    File.Delete(Form1.DirectoryData.Text & "\Ini\" & strFolderName & "\" & strName & ".ini")
                End If

                Dim SettingWriter As Object
                ' This StreamWriter constructor creates the file or truncates an existing one, so
                ' each save replaces the whole settings file. The Ini\Users or Ini\Groups folder
                ' must already exist; otherwise the constructor throws and the catch below logs
                ' it.
                SettingWriter = New StreamWriter(Form1.DirectoryData.Text & "\Ini\" & strFolderName & "\" & strName & ".ini")
                ' From here the file is positional: each setting has a fixed line, starting with
                ' domain, login limit and warning time, and each value is encrypted on its own
                ' with the same key string.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.DomainsCombo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.LimitOfLoginsCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.WarningTimeCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' Unlike the database path, every checked enforcement option writes its own line,
                ' so the layout assumes exactly one of the six is checked; with none or two
                ' checked, every later line would shift by one.
                If Form1.LogOffOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("LogOff", "YOUR_ENCRYPTION_KEY"))
                If Form1.RebootOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Reboot", "YOUR_ENCRYPTION_KEY"))
                If Form1.PowerOffOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("PowerOff", "YOUR_ENCRYPTION_KEY"))
                If Form1.ForceLogOffOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Force LogOff", "YOUR_ENCRYPTION_KEY"))
                If Form1.ForceRebootOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Force Reboot", "YOUR_ENCRYPTION_KEY"))
                If Form1.ForcePowerOffOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Force PowerOff", "YOUR_ENCRYPTION_KEY"))

                ' Checkbox states are passed to Crypto.Encrypt as Boolean values, not as text
                ' built here.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EnableSoundChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EnableSoundCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.LoopChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeRestrictionChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeRestrictionCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' The same rule applies to the time unit: exactly one of these three writes keeps
                ' the following lines in place.
                If Form1.SecondsOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Seconds", "YOUR_ENCRYPTION_KEY"))
                If Form1.MinutesOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Minutes", "YOUR_ENCRYPTION_KEY"))
                If Form1.HoursOptn.Checked = True Then SettingWriter.WriteLine(Crypto.Encrypt("Hours", "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeResEnforceCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleChk.Checked, "YOUR_ENCRYPTION_KEY"))
                ' The specific time is written as one combined hour:minute AM/PM value, matching
                ' db13SpecificTime; the three parts are written again separately further down.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleHrCmbo.Text & ":" & Form1.ScheduleMinCmbo.Text & " " & Form1.ScheduleAmCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' Seven day flags follow in Sunday to Saturday order, matching db14 through db20.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchSundayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchMondayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchTuesdayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchWednesdayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchThursdayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchFridayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchSaturdayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleEnforceCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' Client permission flags follow in the same order as db22 to db28, from the tray
                ' icon flag to the lockout screen flag.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SystrayChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AlloweClearChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AllowADInfoChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AllowSendLogOffChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AllowSendShutdownChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AllowSendRestartChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EnableLockoutScrnChk.Checked, "YOUR_ENCRYPTION_KEY"))

                ' Email server, recipient, sender and auth name come next, then the five
                ' notification flags, in the order of db29 to db37.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailServerData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailToData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailFromData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailAuthData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailOpt1Chk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailOpt2Chk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailOpt3Chk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailOpt4Chk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.EmailOpt5Chk.Checked, "YOUR_ENCRYPTION_KEY"))
                ' An empty line keeps the position of a slot this form does not fill, like a
                ' quoted 'null' in the INSERT; here it sits in the gap between db37 and db39 in
                ' the UPDATE.
                SettingWriter.WriteLine()

                ' The share path comes first, then another empty slot in the gap between db39 and
                ' db41.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.DirectoryData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine()
                ' The value from SetTrialForClient is written as returned, without Crypto.Encrypt,
                ' unlike every other non-empty line in this file.
                SettingWriter.WriteLine(SetTrialForClient)

                ' An empty slot fills the gap between db41 and db43, followed by the remote
                ' command settings and the priority.
                SettingWriter.WriteLine()
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.RemoteCommandsEnabledChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.CheckInIntervalData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AutomaticRemoteCommandsOptn.Checked, "YOUR_ENCRYPTION_KEY"))
                ' The slider's integer value is encrypted like the other fields.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.PrioritySlider.Value, "YOUR_ENCRYPTION_KEY"))
                ' Four empty lines stand for db47 to db50, the numbers the UPDATE skips, so the
                ' schedule hour lands in the slot for db51 after those four blanks.
                SettingWriter.WriteLine()
                SettingWriter.WriteLine()
                SettingWriter.WriteLine()
                SettingWriter.WriteLine()
                ' The schedule's hour, minute and AM/PM are stored separately here, the same text
                ' that was joined into one line above.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleHrCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleMinCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ScheduleAmCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' An empty slot fills the gap between db53 and db55.
                SettingWriter.WriteLine()
                ' Sound and loop settings for the time restriction warning come first, then the
                ' same three for the schedule warning.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeEnableSoundChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeEnableSoundCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.TimeLoopChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchEnableSoundChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchEnableSoundCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SchLoopChk.Checked, "YOUR_ENCRYPTION_KEY"))

                ' Three empty slots cover the gap between db60 and db64, matching the three quoted
                ' 'null' values in the INSERT.
                SettingWriter.WriteLine()
                SettingWriter.WriteLine()
                SettingWriter.WriteLine()

                ' The remaining settings follow the order of db64 to db74, and the file ends with
                ' the SyncRemoteCheckin flag.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ReloadClientSettingsChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.MessageIntervalChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ReloadSettingsIntervalData.Text, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ClientLanguageCmbo.Text, "YOUR_ENCRYPTION_KEY"))
                ' ClientPassword is used directly, without a .Text or .Checked access, and is
                ' encrypted like the other values.
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.ClientPassword, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.WanChkEnabled.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SuspendRemoveConnectionOptn1.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AfterClientAwakesEnforce.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SuspendRemoveConnectionOptn2.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.AllowSuspendChk.Checked, "YOUR_ENCRYPTION_KEY"))
                SettingWriter.WriteLine(Crypto.Encrypt(Form1.SyncRemoteCheckin.Checked, "YOUR_ENCRYPTION_KEY"))

                ' Closing flushes the buffered lines to disk; an exception before this point
                ' leaves only the lines already written and goes to the catch.
                SettingWriter.Close()

            Catch ex As Exception
                ' Uses the same log format as the database path.
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        End If
        ' Reached after either path, whether or not an exception was logged.
        Return Nothing
    End Function
End Module
