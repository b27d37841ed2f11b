' Writes the current values of Form1's controls to Ini\DefaultSettings.ini under the application
' folder. Each value goes through Crypto.Encrypt with the same key string and takes one line, so
' the file is a fixed sequence of slots that are read back by position. Some lines are written
' empty only to hold slot positions. Any exception is passed to WriteErrorLog, and the function
' returns Nothing whether or not it succeeds.
Imports System.DirectoryServices
Imports System.IO.StreamReader
Partial Module FileFolderInOut
    Function SaveDefaultSettings()
        Try
            ' The False argument opens the file to overwrite rather than append, so each save
            ' replaces the whole file. If the Ini folder does not exist, the constructor throws,
            ' the Catch logs it and no file is written. sw is declared Object, so the WriteLine
            ' and Close calls below are bound at run time.
            Dim sw As Object = New IO.StreamWriter(My.Application.Info.DirectoryPath & "\Ini\DefaultSettings.ini", False)
            ' The first three slots hold the domain, the login limit and the warning time exactly
            ' as the combo boxes display them.
            sw.WriteLine(Crypto.Encrypt(Form1.DomainsCombo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.LimitOfLoginsCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.WarningTimeCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' One line is written for each checked option among the six below, so this block adds
            ' as many lines as there are checked options, and every later slot's position depends
            ' on that count. For example, with only RebootOptn checked, the block writes exactly
            ' one line, "Reboot" encrypted.
            If Form1.LogOffOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("LogOff", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.RebootOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Reboot", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.PowerOffOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("PowerOff", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.ForceLogOffOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Force LogOff", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.ForceRebootOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Force Reboot", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.ForcePowerOffOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Force PowerOff", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            ' Checked values are Boolean and are passed to Crypto.Encrypt as they are, so their
            ' stored text depends on how Encrypt converts them.
            sw.WriteLine(Crypto.Encrypt(Form1.EnableSoundChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EnableSoundCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.LoopChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.TimeRestrictionChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.TimeRestrictionCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' The time unit follows the same pattern as the action block: the name of each checked
            ' option is stored, one line per checked option.
            If Form1.SecondsOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Seconds", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.MinutesOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Minutes", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            If Form1.HoursOptn.Checked Then
                sw.WriteLine(Crypto.Encrypt("Hours", "ENCRYPTION_KEY_PLACEHOLDER"))
            End If
            sw.WriteLine(Crypto.Encrypt(Form1.TimeResEnforceCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' Hour, minute and AM/PM are joined into one value, so "9", "30" and "PM" give "9:30
            ' PM". The same three parts are written again separately further down.
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleHrCmbo.Text & ":" & Form1.ScheduleMinCmbo.Text & " " & Form1.ScheduleAmCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' Seven day flags follow, one line each, in order from Sunday to Saturday.
            sw.WriteLine(Crypto.Encrypt(Form1.SchSundayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchMondayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchTuesdayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchWednesdayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchThursdayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchFridayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchSaturdayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleEnforceCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SystrayChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AlloweClearChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AllowADInfoChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AllowSendLogOffChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AllowSendShutdownChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AllowSendRestartChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EnableLockoutScrnChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER")) '---Added 02/22/12
            sw.WriteLine(Crypto.Encrypt(Form1.EmailServerData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailToData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailFromData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailAuthData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailOpt1Chk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailOpt2Chk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailOpt3Chk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailOpt4Chk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.EmailOpt5Chk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' An empty WriteLine writes a blank line that fills a slot without data, which keeps
            ' the positions of the values after it fixed for a reader that counts lines.
            sw.WriteLine()
            sw.WriteLine(Crypto.Encrypt(Form1.DirectoryData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine(Crypto.Encrypt(Form1.RemoteCommandsEnabledChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.CheckInIntervalData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AutomaticRemoteCommandsOptn.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' The slider position is an integer and takes the slot after the automatic
            ' remote-commands flag.
            sw.WriteLine(Crypto.Encrypt(Form1.PrioritySlider.Value, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            'ADDED ON 07/06/11---ALL PAST THIS LINE, EDITS MADE SINCE THEN
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleHrCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleMinCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ScheduleAmCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine()
            ' Sound settings follow in groups of three (enabled flag, sound choice, loop flag),
            ' first for the time restriction and then for the schedule.
            sw.WriteLine(Crypto.Encrypt(Form1.TimeEnableSoundChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.TimeEnableSoundCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.TimeLoopChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchEnableSoundChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchEnableSoundCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SchLoopChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine()
            sw.WriteLine(Crypto.Encrypt(Form1.ReloadClientSettingsChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.MessageIntervalChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ReloadSettingsIntervalData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.ClientLanguageCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine()
            sw.WriteLine(Crypto.Encrypt(Form1.WanChkEnabled.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SuspendRemoveConnectionOptn1.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AfterClientAwakesEnforce.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.SuspendRemoveConnectionOptn2.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            sw.WriteLine(Crypto.Encrypt(Form1.AllowSuspendChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
            ' Close flushes the buffered lines to disk. It runs only when every write before it
            ' succeeded.
            sw.Close()
            Exit Function
        Catch ex As Exception
            ' The log entry combines the error number and description from the Err object with the
            ' stack trace of the caught exception.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
        ' This line is reached only after an exception. The success path leaves through Exit
        ' Function, which also returns Nothing, so the return value is Nothing in both cases.
        Return Nothing
    End Function
End Module
