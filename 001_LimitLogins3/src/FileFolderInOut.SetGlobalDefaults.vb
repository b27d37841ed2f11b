Partial Module FileFolderInOut

    ''' <summary>
    ''' Resets the policy editor to the default policy: the summary labels to "Not Set", then the
    ''' values SaveDefaultSettings wrote to Ini\DefaultSettings.ini, when that file exists. The file
    ''' has the line layout of a user's or group's .ini file.
    ''' </summary>
    Public Function SetGlobalDefaults()
        Form1.LoginsAllowedData.Text = Form1.langNotSet
        Form1.SecondsData.Text = Form1.langNotSet
        Form1.ActionData.Text = Form1.langNotSet
        Form1.SoundData.Text = Form1.langNotSet
        Form1.ScheduledLogOffData.Text = Form1.langNotSet
        Form1.TimeRestrictionData.Text = Form1.langNotSet
        Try
            If File.Exists(My.Application.Info.DirectoryPath & "\Ini\DefaultSettings.ini") = False Then Return Nothing
            Dim Lines() As String = File.ReadAllLines(My.Application.Info.DirectoryPath & "\Ini\DefaultSettings.ini")
            Dim Units() As RadioButton = {Form1.SecondsOptn, Form1.MinutesOptn, Form1.HoursOptn}
            Dim Actions() As RadioButton = {Form1.LogOffOptn, Form1.RebootOptn, Form1.PowerOffOptn, Form1.ForceLogOffOptn, Form1.ForceRebootOptn, Form1.ForcePowerOffOptn}
            Dim ActionNames() As String = {"LogOff", "Reboot", "PowerOff", "Force LogOff", "Force Reboot", "Force PowerOff"}
            Dim Checks() As Object = {Form1.EnableSoundChk, 5, Form1.LoopChk, 7, Form1.TimeRestrictionChk, 8, Form1.ScheduleChk, 12, _
                Form1.SchSundayChk, 14, Form1.SchMondayChk, 15, Form1.SchTuesdayChk, 16, Form1.SchWednesdayChk, 17, Form1.SchThursdayChk, 18, _
                Form1.SchFridayChk, 19, Form1.SchSaturdayChk, 20, Form1.SystrayChk, 22, Form1.AlloweClearChk, 23, Form1.AllowADInfoChk, 24, _
                Form1.AllowSendLogOffChk, 25, Form1.AllowSendShutdownChk, 26, Form1.AllowSendRestartChk, 27, Form1.EnableLockoutScrnChk, 28, _
                Form1.EmailOpt1Chk, 33, Form1.EmailOpt2Chk, 34, Form1.EmailOpt3Chk, 35, Form1.EmailOpt4Chk, 36, Form1.EmailOpt5Chk, 37, _
                Form1.RemoteCommandsEnabledChk, 43, Form1.AutomaticRemoteCommandsOptn, 45, Form1.TimeEnableSoundChk, 55, Form1.TimeLoopChk, 57, _
                Form1.SchEnableSoundChk, 58, Form1.SchLoopChk, 60, Form1.ReloadClientSettingsChk, 64, Form1.MessageIntervalChk, 65, _
                Form1.WanChkEnabled, 69, Form1.SuspendRemoveConnectionOptn1, 70, Form1.AfterClientAwakesEnforce, 71, Form1.SuspendRemoveConnectionOptn2, 72, Form1.AllowSuspendChk, 73}
            Dim Texts() As Object = {Form1.LimitOfLoginsCmbo, 2, Form1.WarningTimeCmbo, 3, Form1.EnableSoundCmbo, 6, Form1.TimeRestrictionCmbo, 9, _
                Form1.TimeResEnforceCmbo, 11, Form1.ScheduleEnforceCmbo, 21, Form1.CheckInIntervalData, 44, Form1.ScheduleHrCmbo, 51, _
                Form1.ScheduleMinCmbo, 52, Form1.ScheduleAmCmbo, 53, Form1.TimeEnableSoundCmbo, 56, Form1.SchEnableSoundCmbo, 59, _
                Form1.ReloadSettingsIntervalData, 66, Form1.ClientLanguageCmbo, 67}
            Dim Value(Lines.Length) As String
            For i As Integer = 1 To Lines.Length
                If Lines(i - 1) <> "" Then Value(i) = Crypto.Decrypt(Lines(i - 1), "ENCRYPTION_KEY_PLACEHOLDER")
            Next
            ReDim Preserve Value(80)
            For i As Integer = 0 To Checks.Length - 1 Step 2
                If Value(Checks(i + 1)) <> "" Then Checks(i).Checked = CBool(Value(Checks(i + 1)))
            Next
            For i As Integer = 0 To Texts.Length - 1 Step 2
                If Value(Texts(i + 1)) <> "" Then Texts(i).Text = Value(Texts(i + 1))
            Next
            For i As Integer = 0 To 5
                If Value(4) = ActionNames(i) Then Actions(i).Checked = True
            Next
            For i As Integer = 0 To 2
                If Value(10) = Choose(i + 1, "Seconds", "Minutes", "Hours") Then Units(i).Checked = True
            Next
            Form1.SpecifyStaticIntervalOptn.Checked = Not Form1.AutomaticRemoteCommandsOptn.Checked
            If Value(46) <> "" Then Form1.PrioritySlider.Value = Value(46)
            Form1.PriorityData.Text = Form1.PrioritySlider.Value
            Form1.LoginsAllowedData.Text = Form1.LimitOfLoginsCmbo.Text
            Form1.SecondsData.Text = Form1.WarningTimeCmbo.Text
            Form1.ActionData.Text = Value(4)
            If Form1.TimeRestrictionChk.Checked Then Form1.TimeRestrictionData.Text = Value(9) & " " & Value(10) Else Form1.TimeRestrictionData.Text = Form1.langDisabled
            If Form1.ScheduleChk.Checked Then Form1.ScheduledLogOffData.Text = Form1.ScheduleHrCmbo.Text & ":" & Form1.ScheduleMinCmbo.Text & " " & Form1.ScheduleAmCmbo.Text Else Form1.ScheduledLogOffData.Text = Form1.langDisabled
            If Form1.EnableSoundChk.Checked Then Form1.SoundData.Text = Form1.EnableSoundCmbo.Text Else Form1.SoundData.Text = Form1.langDisabled
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
        Return Nothing
    End Function

End Module
