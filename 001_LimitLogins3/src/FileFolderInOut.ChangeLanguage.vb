' Applies a translated set of interface captions to the main form by treating a text file as a
' list of strings found only by their position. ChangeLanguage first copies the chosen file from
' the Languages folder over a working Language.ini beside the executable. It then reads that copy
' one line at a time and gives each line to the control, column, tooltip or Form1 field tied to
' that line's 1-based position. The group and user filter lists are rebuilt from three of those
' Form1 fields on every pass. Choosing English removes the working copy after it has been applied,
' and any exception goes to the error log instead of to the caller.
Imports System.IO
Imports Microsoft.Win32
Imports System.Environment

Partial Module FileFolderInOut

    ''' <summary>
    ''' Language is the bare file name without folder or extension, e.g. "German" resolves to the
    ''' application folder's Languages\German.ini. The function has no As clause and no Return, so
    ''' callers receive Nothing; all of its work is side effects on Form1's default instance and on
    ''' Language.ini. Each assignment writes straight to Form1's controls, so it must be called
    ''' where those controls may be touched.
    ''' </summary>
    Public Function ChangeLanguage(ByVal Language As String)
        ' 1-based position of the line just read. It starts at 0 and is raised before any mapping
        ' test, so the file's first line has position 1 and is never assigned to anything.
        Dim ReadLineCount As Integer
        Try
            ' Declared as Object, so ReadLine and Close are resolved late, at run time, against
            ' the StreamReader assigned below.
            Dim LanguageReader As Object
            Dim ReadLanguageLine As String
            ' When the requested file is absent nothing is copied. The read below still runs
            ' against whatever Language.ini an earlier call left behind, so the form re-applies
            ' the last copied language rather than stopping.
            If File.Exists(My.Application.Info.DirectoryPath & "\Languages\" & Language & ".ini") = True Then
                'Copy selected Language
                File.Copy(My.Application.Info.DirectoryPath & "\Languages\" & Language & ".ini", My.Application.Info.DirectoryPath & "\Language.ini", True)
            Else
                'Its a problem, the text file was missing, reinstalling will fix it..
            End If
            'Read lines
            If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") = True Then
                ' The reader opens the working copy, never the file in the Languages folder, so
                ' the texts applied are whatever Language.ini holds at this moment, including a
                ' copy made by an earlier call.
                LanguageReader = New StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")

                ' Priming read: an empty file yields Nothing here, the loop body never runs, and
                ' neither the control texts nor the two filter lists are touched.
                ReadLanguageLine = LanguageReader.ReadLine
                ' Each line is tested against every position below with separate If statements
                ' rather than ElseIf, so each line runs the full chain of comparisons. At most one
                ' test matches, because every position appears once. Lines past 294 are still read
                ' and counted, but they only trigger the filter-list rebuild.
                While Not ReadLanguageLine Is Nothing
                    ReadLineCount = ReadLineCount + 1
                    ' Positions 2 to 10 caption the nine tab pages in index order, e.g. the file's
                    ' fifth line lands on TabPages.Item(3). Item looks up by index and throws if
                    ' RemoteTab holds fewer pages. That jumps to the Catch and leaves every later
                    ' line unapplied.
                    If ReadLineCount = 2 Then Form1.RemoteTab.TabPages.Item(0).Text = ReadLanguageLine
                    If ReadLineCount = 3 Then Form1.RemoteTab.TabPages.Item(1).Text = ReadLanguageLine
                    If ReadLineCount = 4 Then Form1.RemoteTab.TabPages.Item(2).Text = ReadLanguageLine
                    If ReadLineCount = 5 Then Form1.RemoteTab.TabPages.Item(3).Text = ReadLanguageLine
                    If ReadLineCount = 6 Then Form1.RemoteTab.TabPages.Item(4).Text = ReadLanguageLine
                    If ReadLineCount = 7 Then Form1.RemoteTab.TabPages.Item(5).Text = ReadLanguageLine
                    If ReadLineCount = 8 Then Form1.RemoteTab.TabPages.Item(6).Text = ReadLanguageLine
                    If ReadLineCount = 9 Then Form1.RemoteTab.TabPages.Item(7).Text = ReadLanguageLine
                    If ReadLineCount = 10 Then Form1.RemoteTab.TabPages.Item(8).Text = ReadLanguageLine
                    ' From here on each position names one Form1 control. Inserting or removing a
                    ' line in a language file shifts every later string onto the wrong control, so
                    ' translations must keep the exact line layout.
                    If ReadLineCount = 11 Then Form1.SubLbl.Text = ReadLanguageLine
                    If ReadLineCount = 12 Then Form1.UserLbl.Text = ReadLanguageLine
                    If ReadLineCount = 13 Then Form1.LoginsAllowedLbl.Text = ReadLanguageLine
                    If ReadLineCount = 14 Then Form1.CurrentLoginsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 15 Then Form1.ActionLbl.Text = ReadLanguageLine
                    If ReadLineCount = 16 Then Form1.SecondsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 17 Then Form1.TimeRestrictionLbl.Text = ReadLanguageLine
                    If ReadLineCount = 18 Then Form1.ScheduledLogOffLbl.Text = ReadLanguageLine
                    If ReadLineCount = 19 Then Form1.SoundLbl.Text = ReadLanguageLine
                    If ReadLineCount = 20 Then Form1.DirectoryLbl.Text = ReadLanguageLine
                    If ReadLineCount = 21 Then Form1.SummaryGrp1.Text = ReadLanguageLine
                    ' Position 22 has no target, and neither do 25 and 26 before the menu
                    ' captions. A language file still needs a line in each such slot so the
                    ' positions that follow stay aligned.
                    If ReadLineCount = 23 Then Form1.LicensingGrp.Text = ReadLanguageLine
                    If ReadLineCount = 24 Then Form1.LoggedInUsersLbl.Text = ReadLanguageLine
                    ' Positions 27 to 29 caption the File, Edit and Help menus, in that order.
                    If ReadLineCount = 27 Then Form1.FileToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 28 Then Form1.EditToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 29 Then Form1.HelpToolStripMenuItem.Text = ReadLanguageLine
                    ' Position 30 sets Form1.Text itself, which is the window title.
                    If ReadLineCount = 30 Then Form1.Text = ReadLanguageLine
                    If ReadLineCount = 31 Then Form1.GroupsGrp.Text = ReadLanguageLine
                    If ReadLineCount = 32 Then Form1.UserNameGrp.Text = ReadLanguageLine
                    If ReadLineCount = 33 Then Form1.ComputersGrp.Text = ReadLanguageLine
                    If ReadLineCount = 34 Then Form1.SaveBtn.Text = ReadLanguageLine
                    If ReadLineCount = 35 Then Form1.DomainLbl.Text = ReadLanguageLine
                    If ReadLineCount = 36 Then Form1.SubServerChangeLbl.Text = ReadLanguageLine
                    If ReadLineCount = 37 Then Form1.LicensedToLbl.Text = ReadLanguageLine
                    If ReadLineCount = 38 Then Form1.NumberOfClientsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 39 Then Form1.MaxAllowedLbl.Text = ReadLanguageLine
                    If ReadLineCount = 40 Then Form1.AddCALBtn.Text = ReadLanguageLine
                    If ReadLineCount = 41 Then Form1.RemoveCALBtn.Text = ReadLanguageLine
                    If ReadLineCount = 42 Then Form1.RefreshLicenseBtn.Text = ReadLanguageLine
                    If ReadLineCount = 43 Then Form1.ProgressLbl.Text = ReadLanguageLine
                    If ReadLineCount = 44 Then Form1.RemoteLogoutBtn.Text = ReadLanguageLine
                    If ReadLineCount = 45 Then Form1.RemoteRestartBtn.Text = ReadLanguageLine
                    If ReadLineCount = 46 Then Form1.RemoteShutdownBtn.Text = ReadLanguageLine
                    If ReadLineCount = 47 Then Form1.RemoteUnloadBtn.Text = ReadLanguageLine
                    If ReadLineCount = 48 Then Form1.UserWillBeSaved.Text = ReadLanguageLine
                    If ReadLineCount = 49 Then Form1.GroupWillBeSaved.Text = ReadLanguageLine
                    If ReadLineCount = 50 Then Form1.UserUsingSoftwareLbl.Text = ReadLanguageLine
                    If ReadLineCount = 51 Then Form1.ComputerShownLbl.Text = ReadLanguageLine
                    If ReadLineCount = 52 Then Form1.LimitLoginsGrp.Text = ReadLanguageLine
                    If ReadLineCount = 53 Then Form1.PriorityLevelGrp.Text = ReadLanguageLine
                    If ReadLineCount = 54 Then Form1.PlaySoundGrp.Text = ReadLanguageLine
                    If ReadLineCount = 55 Then Form1.LanguageGrp.Text = ReadLanguageLine
                    If ReadLineCount = 56 Then Form1.NumberOfLoginsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 57 Then Form1.WarningTimeLbl.Text = ReadLanguageLine
                    If ReadLineCount = 58 Then Form1.PerUserLbl.Text = ReadLanguageLine
                    If ReadLineCount = 59 Then Form1.AmountOfSecondsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 60 Then Form1.LogOffOptn.Text = ReadLanguageLine
                    If ReadLineCount = 61 Then Form1.RebootOptn.Text = ReadLanguageLine
                    If ReadLineCount = 62 Then Form1.PowerOffOptn.Text = ReadLanguageLine
                    If ReadLineCount = 63 Then Form1.ForceLogOffOptn.Text = ReadLanguageLine
                    If ReadLineCount = 64 Then Form1.ForceRebootOptn.Text = ReadLanguageLine
                    If ReadLineCount = 65 Then Form1.ForcePowerOffOptn.Text = ReadLanguageLine
                    If ReadLineCount = 66 Then Form1.ExplainPrioritiesLbl.Text = ReadLanguageLine
                    If ReadLineCount = 67 Then Form1.LowestPriorityLbl.Text = ReadLanguageLine
                    If ReadLineCount = 68 Then Form1.HighestPriorityLbl.Text = ReadLanguageLine
                    If ReadLineCount = 69 Then Form1.EnableSoundChk.Text = ReadLanguageLine
                    If ReadLineCount = 70 Then Form1.LoopChk.Text = ReadLanguageLine
                    If ReadLineCount = 71 Then Form1.ClientLanguageLbl.Text = ReadLanguageLine
                    If ReadLineCount = 72 Then Form1.TimeRestrictionGrp.Text = ReadLanguageLine
                    If ReadLineCount = 73 Then Form1.ScheduleLogOffGrp.Text = ReadLanguageLine
                    If ReadLineCount = 74 Then Form1.TimeRestrictionChk.Text = ReadLanguageLine
                    If ReadLineCount = 75 Then Form1.TimeRestrictLbl.Text = ReadLanguageLine
                    If ReadLineCount = 76 Then Form1.SecondsOptn.Text = ReadLanguageLine
                    If ReadLineCount = 77 Then Form1.MinutesOptn.Text = ReadLanguageLine
                    If ReadLineCount = 78 Then Form1.HoursOptn.Text = ReadLanguageLine
                    If ReadLineCount = 79 Then Form1.EnforcementLbl.Text = ReadLanguageLine
                    If ReadLineCount = 80 Then Form1.TimeEnableSoundChk.Text = ReadLanguageLine
                    If ReadLineCount = 81 Then Form1.TimeLoopChk.Text = ReadLanguageLine
                    If ReadLineCount = 82 Then Form1.ScheduleChk.Text = ReadLanguageLine
                    If ReadLineCount = 83 Then Form1.ScheduleLbl.Text = ReadLanguageLine
                    ' Positions 84 to 90 caption the seven schedule day boxes in
                    ' Sunday-to-Saturday order, one day per line.
                    If ReadLineCount = 84 Then Form1.SchSundayChk.Text = ReadLanguageLine
                    If ReadLineCount = 85 Then Form1.SchMondayChk.Text = ReadLanguageLine
                    If ReadLineCount = 86 Then Form1.SchTuesdayChk.Text = ReadLanguageLine
                    If ReadLineCount = 87 Then Form1.SchWednesdayChk.Text = ReadLanguageLine
                    If ReadLineCount = 88 Then Form1.SchThursdayChk.Text = ReadLanguageLine
                    If ReadLineCount = 89 Then Form1.SchFridayChk.Text = ReadLanguageLine
                    If ReadLineCount = 90 Then Form1.SchSaturdayChk.Text = ReadLanguageLine
                    If ReadLineCount = 91 Then Form1.ScheduleEnforcementTypeLbl.Text = ReadLanguageLine
                    If ReadLineCount = 92 Then Form1.SchEnableSoundChk.Text = ReadLanguageLine
                    If ReadLineCount = 93 Then Form1.SchLoopChk.Text = ReadLanguageLine
                    If ReadLineCount = 94 Then Form1.SecurityGrp.Text = ReadLanguageLine
                    If ReadLineCount = 95 Then Form1.SystrayChk.Text = ReadLanguageLine
                    If ReadLineCount = 96 Then Form1.EnableLockoutScrnChk.Text = ReadLanguageLine
                    If ReadLineCount = 97 Then Form1.AllowSuspendChk.Text = ReadLanguageLine
                    If ReadLineCount = 98 Then Form1.AllowSendLogOffChk.Text = ReadLanguageLine
                    If ReadLineCount = 99 Then Form1.AllowSendShutdownChk.Text = ReadLanguageLine
                    If ReadLineCount = 100 Then Form1.AllowSendRestartChk.Text = ReadLanguageLine
                    If ReadLineCount = 101 Then Form1.SuspendHibGrp.Text = ReadLanguageLine
                    If ReadLineCount = 102 Then Form1.SuspendRemoveConnectionOptn1.Text = ReadLanguageLine
                    If ReadLineCount = 103 Then Form1.AfterClientAwakesEnforce.Text = ReadLanguageLine
                    If ReadLineCount = 104 Then Form1.SuspendRemoveConnectionOptn2.Text = ReadLanguageLine
                    If ReadLineCount = 105 Then Form1.EmailServerInfoGrp.Text = ReadLanguageLine
                    If ReadLineCount = 106 Then Form1.EmailSettingsGrp.Text = ReadLanguageLine
                    If ReadLineCount = 107 Then Form1.EmailServerInfoLbl.Text = ReadLanguageLine
                    If ReadLineCount = 108 Then Form1.EmailServerLbl.Text = ReadLanguageLine
                    If ReadLineCount = 109 Then Form1.ToEmailLbl.Text = ReadLanguageLine
                    If ReadLineCount = 110 Then Form1.FromEmailLbl.Text = ReadLanguageLine
                    If ReadLineCount = 111 Then Form1.EmailAuthLbl.Text = ReadLanguageLine
                    If ReadLineCount = 112 Then Form1.EmailOpt1Chk.Text = ReadLanguageLine
                    If ReadLineCount = 113 Then Form1.EmailOpt2Chk.Text = ReadLanguageLine
                    If ReadLineCount = 114 Then Form1.EmailOpt3Chk.Text = ReadLanguageLine
                    If ReadLineCount = 115 Then Form1.EmailOpt4Chk.Text = ReadLanguageLine
                    If ReadLineCount = 116 Then Form1.EmailOpt5Chk.Text = ReadLanguageLine
                    If ReadLineCount = 117 Then Form1.LogFilesGrp.Text = ReadLanguageLine
                    ' Positions 118 to 123 caption LogList columns 0 to 5 by index. As with the
                    ' tab pages, a missing column index raises an exception and ends the pass.
                    If ReadLineCount = 118 Then Form1.LogList.Columns(0).Text = ReadLanguageLine
                    If ReadLineCount = 119 Then Form1.LogList.Columns(1).Text = ReadLanguageLine
                    If ReadLineCount = 120 Then Form1.LogList.Columns(2).Text = ReadLanguageLine
                    If ReadLineCount = 121 Then Form1.LogList.Columns(3).Text = ReadLanguageLine
                    If ReadLineCount = 122 Then Form1.LogList.Columns(4).Text = ReadLanguageLine
                    If ReadLineCount = 123 Then Form1.LogList.Columns(5).Text = ReadLanguageLine
                    ' Position 124 has no target, so that line is read and discarded.
                    If ReadLineCount = 125 Then Form1.RemoteExeGrp.Text = ReadLanguageLine
                    If ReadLineCount = 126 Then Form1.MessagingGrp.Text = ReadLanguageLine
                    If ReadLineCount = 127 Then Form1.ExecuteFileNameLbl.Text = ReadLanguageLine
                    If ReadLineCount = 128 Then Form1.RunAsUserOptn.Text = ReadLanguageLine
                    If ReadLineCount = 129 Then Form1.RunAsAdminOptn.Text = ReadLanguageLine
                    If ReadLineCount = 130 Then Form1.RemoteExeUserLbl.Text = ReadLanguageLine
                    If ReadLineCount = 131 Then Form1.RemoteExePassLbl.Text = ReadLanguageLine
                    If ReadLineCount = 132 Then Form1.RemoteExeDomainLbl.Text = ReadLanguageLine
                    If ReadLineCount = 133 Then Form1.BlankDomainLbl.Text = ReadLanguageLine
                    If ReadLineCount = 134 Then Form1.ExecuteACmdBtn.Text = ReadLanguageLine
                    If ReadLineCount = 135 Then Form1.SendMessageLbl.Text = ReadLanguageLine
                    If ReadLineCount = 136 Then Form1.SendNameLbl.Text = ReadLanguageLine
                    If ReadLineCount = 137 Then Form1.ReplyChk.Text = ReadLanguageLine
                    If ReadLineCount = 138 Then Form1.MessageNormalViewOptn.Text = ReadLanguageLine
                    If ReadLineCount = 139 Then Form1.MessageToolTipOptn.Text = ReadLanguageLine
                    If ReadLineCount = 140 Then Form1.MessageEnableSoundChk.Text = ReadLanguageLine
                    If ReadLineCount = 141 Then Form1.MessageLoopChk.Text = ReadLanguageLine
                    If ReadLineCount = 142 Then Form1.SendMessageCmd.Text = ReadLanguageLine
                    If ReadLineCount = 143 Then Form1.ComputerInfoGrp.Text = ReadLanguageLine
                    If ReadLineCount = 144 Then Form1.LoadComputerInfoBtn2.Text = ReadLanguageLine
                    If ReadLineCount = 145 Then Form1.ExportComputerInfoBtn.Text = ReadLanguageLine
                    If ReadLineCount = 146 Then Form1.AllComputersOptn.Text = ReadLanguageLine
                    If ReadLineCount = 147 Then Form1.SelectedComputersOptn.Text = ReadLanguageLine
                    ' Positions 148 to 159 caption ComputerInfoLst columns 0 to 11, one column per
                    ' line in order.
                    If ReadLineCount = 148 Then Form1.ComputerInfoLst.Columns(0).Text = ReadLanguageLine
                    If ReadLineCount = 149 Then Form1.ComputerInfoLst.Columns(1).Text = ReadLanguageLine
                    If ReadLineCount = 150 Then Form1.ComputerInfoLst.Columns(2).Text = ReadLanguageLine
                    If ReadLineCount = 151 Then Form1.ComputerInfoLst.Columns(3).Text = ReadLanguageLine
                    If ReadLineCount = 152 Then Form1.ComputerInfoLst.Columns(4).Text = ReadLanguageLine
                    If ReadLineCount = 153 Then Form1.ComputerInfoLst.Columns(5).Text = ReadLanguageLine
                    If ReadLineCount = 154 Then Form1.ComputerInfoLst.Columns(6).Text = ReadLanguageLine
                    If ReadLineCount = 155 Then Form1.ComputerInfoLst.Columns(7).Text = ReadLanguageLine
                    If ReadLineCount = 156 Then Form1.ComputerInfoLst.Columns(8).Text = ReadLanguageLine
                    If ReadLineCount = 157 Then Form1.ComputerInfoLst.Columns(9).Text = ReadLanguageLine
                    If ReadLineCount = 158 Then Form1.ComputerInfoLst.Columns(10).Text = ReadLanguageLine
                    If ReadLineCount = 159 Then Form1.ComputerInfoLst.Columns(11).Text = ReadLanguageLine
                    If ReadLineCount = 160 Then Form1.RemoteIntervalsGrp.Text = ReadLanguageLine
                    If ReadLineCount = 161 Then Form1.AutomaticRemoteCommandsOptn.Text = ReadLanguageLine
                    If ReadLineCount = 162 Then Form1.SpecifyStaticIntervalOptn.Text = ReadLanguageLine
                    If ReadLineCount = 163 Then Form1.RemoteCommandsEnabledChk.Text = ReadLanguageLine
                    If ReadLineCount = 164 Then Form1.MessageIntervalChk.Text = ReadLanguageLine
                    If ReadLineCount = 165 Then Form1.ReloadClientSettingsChk.Text = ReadLanguageLine
                    If ReadLineCount = 166 Then Form1.WanChkEnabled.Text = ReadLanguageLine
                    If ReadLineCount = 167 Then Form1.SecondsToCheckInLbl.Text = ReadLanguageLine
                    If ReadLineCount = 168 Then Form1.RemoteMessageLbl.Text = ReadLanguageLine
                    If ReadLineCount = 169 Then Form1.ReloadClientSettingsLbl.Text = ReadLanguageLine
                    If ReadLineCount = 170 Then Form1.RoamingUserLbl.Text = ReadLanguageLine
                    If ReadLineCount = 171 Then Form1.SecondsNameLbl.Text = ReadLanguageLine
                    If ReadLineCount = 172 Then Form1.Seconds4Lbl.Text = ReadLanguageLine
                    ' Positions 173 to 185 caption menu items. Position 185 is the last mapped
                    ' slot before the long unmapped gap that follows.
                    If ReadLineCount = 173 Then Form1.SaveToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 174 Then Form1.SaveAsDefaultSettingsToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 175 Then Form1.ExitToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 176 Then Form1.SetupWizardToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 177 Then Form1.SetConnectionIntervalsToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 178 Then Form1.SetTheRemoteApplicationPathToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 179 Then Form1.SubSeverSetupToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 180 Then Form1.LanguageToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 181 Then Form1.HelpToolStripMenuItem1.Text = ReadLanguageLine
                    If ReadLineCount = 182 Then Form1.RegisterToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 183 Then Form1.WebsiteToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 184 Then Form1.AboutToolStripMenuItem.Text = ReadLanguageLine
                    If ReadLineCount = 185 Then Form1.ReActivateToolStripMenuItem.Text = ReadLanguageLine
                    ' Positions 186 to 255 map to nothing, so a language file must pad that range
                    ' for this line to land on position 256. Positions 256 to 259 and 264 to 266
                    ' are stored in Form1 fields instead of control text. The three at 264 to 266
                    ' also feed the filter lists rebuilt at the end of each pass.
                    If ReadLineCount = 256 Then Form1.langDisabled = ReadLanguageLine
                    If ReadLineCount = 257 Then Form1.langNotSet = ReadLanguageLine
                    If ReadLineCount = 258 Then Form1.langNoneSelected = ReadLanguageLine
                    If ReadLineCount = 259 Then Form1.langNotCurrentlySet = ReadLanguageLine
                    ' From position 260 on, captions and tooltips are mixed. For example,
                    ' LogRefreshBtn gets its Text at position 260 and its ToolTipText at position
                    ' 290.
                    If ReadLineCount = 260 Then Form1.LogRefreshBtn.Text = ReadLanguageLine
                    If ReadLineCount = 261 Then Form1.LoadUserLogBtn.Text = ReadLanguageLine
                    If ReadLineCount = 262 Then Form1.PrintLogs.Text = ReadLanguageLine
                    If ReadLineCount = 263 Then Form1.ExportToExcelBtn.Text = ReadLanguageLine
                    If ReadLineCount = 264 Then Form1.langShowAll = ReadLanguageLine
                    If ReadLineCount = 265 Then Form1.langShowOnlyEnabled = ReadLanguageLine
                    If ReadLineCount = 266 Then Form1.langShowOnlyDisabled = ReadLanguageLine
                    ' SaveBtn was captioned from position 34, and here it takes a separate tooltip
                    ' string, so one control draws two strings from the file. RemoteLogoutBtn
                    ' through RemoteUnloadBtn follow the same pattern, with captions at positions
                    ' 44 to 47 and tooltips at 286 to 289.
                    If ReadLineCount = 267 Then Form1.SaveBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 268 Then Form1.Configuration.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 269 Then Form1.AddSubServerBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 270 Then Form1.RemoveSubServerBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 271 Then Form1.RemoveGroupSettingsBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 272 Then Form1.RefreshGroupListBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 273 Then Form1.SelectAllGroupBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 274 Then Form1.DeselectAllGroupBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 275 Then Form1.SpeedyGroupBtnChk.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 276 Then Form1.DisableUserBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 277 Then Form1.RefreshUserListBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 278 Then Form1.UserSelectAllBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 279 Then Form1.DeselectAllUserBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 280 Then Form1.SpeedyUserBtnChk.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 281 Then Form1.RemoveComputerConnectionBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 282 Then Form1.RefreshComputerList.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 283 Then Form1.SelectAllComputersBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 284 Then Form1.DeSelectAllComputersBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 285 Then Form1.RemoteConnectBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 286 Then Form1.RemoteLogoutBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 287 Then Form1.RemoteRestartBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 288 Then Form1.RemoteShutdownBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 289 Then Form1.RemoteUnloadBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 290 Then Form1.LogRefreshBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 291 Then Form1.LoadUserLogBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 292 Then Form1.PrintLogs.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 293 Then Form1.ExportToExcelBtn.ToolTipText = ReadLanguageLine
                    If ReadLineCount = 294 Then Form1.GroupRestrictionsToolStripMenuItem.Text = ReadLanguageLine


                    ' Both filter lists are cleared and refilled after every line, not once at the
                    ' end. They therefore end up holding the three field values as they stand
                    ' after the last line. A file shorter than 266 lines leaves those fields at
                    ' their previous values, and the lists show those. Both lists get the same
                    ' three entries in the same positions: langShowAll, then langShowOnlyEnabled,
                    ' then langShowOnlyDisabled, and the designer's cached entry as index 3.
                    Form1.GroupsFilterCmbo.Items.Clear()
                    ' The three entries come from whatever the fields hold at this moment. On a
                    ' pass before position 264 has been read, that is their value from the
                    ' previous call or their initial value.
                    Form1.GroupsFilterCmbo.Items.Add(Form1.langShowAll)
                    Form1.GroupsFilterCmbo.Items.Add(Form1.langShowOnlyEnabled)
                    Form1.GroupsFilterCmbo.Items.Add(Form1.langShowOnlyDisabled)
                    ' The fourth entry is a fixed English string and is not read from the language
                    ' file, so it stays the same whichever language is applied.
                    Form1.GroupsFilterCmbo.Items.Add("Show Only Cached Groups")
                    ' Clearing a ComboBox's items also resets its selection, so both filter lists
                    ' come out of every pass, the last one included, with nothing selected.
                    Form1.UsersFilterCmbo.Items.Clear()
                    Form1.UsersFilterCmbo.Items.Add(Form1.langShowAll)
                    Form1.UsersFilterCmbo.Items.Add(Form1.langShowOnlyEnabled)
                    Form1.UsersFilterCmbo.Items.Add(Form1.langShowOnlyDisabled)
                    ' Same fixed, untranslated fourth entry as the group list, worded for users.
                    Form1.UsersFilterCmbo.Items.Add("Show Only Cached Users")
                    'Read Next Line
                    ReadLanguageLine = LanguageReader.ReadLine()
                End While
                'Close file
                LanguageReader.Close()
            End If

            ' Runs whether or not a file was read above. For "English", Languages\English.ini has
            ' already been copied and applied if it exists, and the working copy is then removed.
            ' No Language.ini remains afterward, so a later call for a language whose file is
            ' missing finds nothing to read and leaves the current texts in place.
            If Language = "English" Then
                'Delete Language File
                If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") = True Then
                    ' Only the working copy is deleted; the file in the Languages folder stays.
                    ' Choosing English again therefore repeats the copy, read and delete in full.
                    File.Delete(My.Application.Info.DirectoryPath & "\Language.ini")
                End If
            End If
        Catch ex As Exception
            ' The Catch covers every step above. A failed copy, a missing control index or an
            ' unreadable file each end the method here with one log entry, and the steps after the
            ' failure are skipped, including the English deletion. The entry joins the Err
            ' object's number and description, which Visual Basic fills from the caught exception,
            ' with ex.StackTrace.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Function
End Module
