Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsDefaultSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetConnectionIntervalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetTheRemoteApplicationPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubSeverSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupRestrictionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReActivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryGrp = New System.Windows.Forms.ToolStrip()
        Me.SaveBtn = New System.Windows.Forms.ToolStripButton()
        Me.Configuration = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DomainLbl = New System.Windows.Forms.ToolStripLabel()
        Me.DomainsCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SubServerChangeLbl = New System.Windows.Forms.ToolStripLabel()
        Me.SubServerCmbo = New System.Windows.Forms.ToolStripComboBox()
        Me.AddSubServerBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemoveSubServerBtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ADAccessMethod = New System.Windows.Forms.ToolStripLabel()
        Me.ADAccessCmbo = New System.Windows.Forms.ToolStripComboBox()
        Me.GroupsGrp = New System.Windows.Forms.GroupBox()
        Me.GroupsFilterCmbo = New System.Windows.Forms.ComboBox()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.RemoveGroupSettingsBtn = New System.Windows.Forms.ToolStripButton()
        Me.RefreshGroupListBtn = New System.Windows.Forms.ToolStripButton()
        Me.SelectAllGroupBtn = New System.Windows.Forms.ToolStripButton()
        Me.DeselectAllGroupBtn = New System.Windows.Forms.ToolStripButton()
        Me.AlphabetizeGroupsBtn = New System.Windows.Forms.ToolStripButton()
        Me.SpeedyGroupBtnChk = New System.Windows.Forms.ToolStripButton()
        Me.SearchGroupsBtn = New System.Windows.Forms.ToolStripButton()
        Me.CacheGroups = New System.Windows.Forms.ToolStripButton()
        Me.GroupsLst = New System.Windows.Forms.ListView()
        Me.GroupRightClickMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopySelectedGroupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteGroupSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupImages = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupFinallySearchBtn = New System.Windows.Forms.Button()
        Me.GroupSearchTxt = New System.Windows.Forms.TextBox()
        Me.SearchGroupsLbl = New System.Windows.Forms.Label()
        Me.UserNameGrp = New System.Windows.Forms.GroupBox()
        Me.UsersFilterCmbo = New System.Windows.Forms.ComboBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.DisableUserBtn = New System.Windows.Forms.ToolStripButton()
        Me.RefreshUserListBtn = New System.Windows.Forms.ToolStripButton()
        Me.UserSelectAllBtn = New System.Windows.Forms.ToolStripButton()
        Me.DeselectAllUserBtn = New System.Windows.Forms.ToolStripButton()
        Me.AlphabetizeUsersBtn = New System.Windows.Forms.ToolStripButton()
        Me.SpeedyUserBtnChk = New System.Windows.Forms.ToolStripButton()
        Me.SearchUsersBtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.UserNameLst = New System.Windows.Forms.ListView()
        Me.UserRightClickMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyUserSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteUserSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveUserSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserImages = New System.Windows.Forms.ImageList(Me.components)
        Me.UserFinallySearchBtn = New System.Windows.Forms.Button()
        Me.UserSearchTxt = New System.Windows.Forms.TextBox()
        Me.UserSearchLbl = New System.Windows.Forms.Label()
        Me.ComputersGrp = New System.Windows.Forms.GroupBox()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.RemoteLogoutBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemoteRestartBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemoteShutdownBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemoteUnloadBtn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.RemoveComputerConnectionBtn = New System.Windows.Forms.ToolStripButton()
        Me.RefreshComputerList = New System.Windows.Forms.ToolStripButton()
        Me.SelectAllComputersBtn = New System.Windows.Forms.ToolStripButton()
        Me.DeSelectAllComputersBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemoteConnectBtn = New System.Windows.Forms.ToolStripButton()
        Me.ComputersLst = New System.Windows.Forms.ListView()
        Me.RightClickLoggedInComputers = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveComputerConnectionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerImages = New System.Windows.Forms.ImageList(Me.components)
        Me.RemoteTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SummaryGrp1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.DirectoryGrpBox = New System.Windows.Forms.GroupBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.DatabaseInfoLbl = New System.Windows.Forms.Label()
        Me.DirectoryData = New System.Windows.Forms.Label()
        Me.DirectoryLbl = New System.Windows.Forms.Label()
        Me.GroupWillBeSaved = New System.Windows.Forms.RadioButton()
        Me.UserWillBeSaved = New System.Windows.Forms.RadioButton()
        Me.UserData = New System.Windows.Forms.Label()
        Me.LoginsAllowedData = New System.Windows.Forms.Label()
        Me.CurrentLoginsData = New System.Windows.Forms.Label()
        Me.SoundData = New System.Windows.Forms.Label()
        Me.ScheduledLogOffData = New System.Windows.Forms.Label()
        Me.TimeRestrictionData = New System.Windows.Forms.Label()
        Me.SecondsData = New System.Windows.Forms.Label()
        Me.ActionData = New System.Windows.Forms.Label()
        Me.SubData = New System.Windows.Forms.Label()
        Me.CurrentLoginsLbl = New System.Windows.Forms.Label()
        Me.ActionLbl = New System.Windows.Forms.Label()
        Me.SecondsLbl = New System.Windows.Forms.Label()
        Me.TimeRestrictionLbl = New System.Windows.Forms.Label()
        Me.ScheduledLogOffLbl = New System.Windows.Forms.Label()
        Me.SoundLbl = New System.Windows.Forms.Label()
        Me.LoginsAllowedLbl = New System.Windows.Forms.Label()
        Me.UserLbl = New System.Windows.Forms.Label()
        Me.SubLbl = New System.Windows.Forms.Label()
        Me.LicensingGrp = New System.Windows.Forms.GroupBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.RemoveCALBtn = New System.Windows.Forms.Button()
        Me.AddCALBtn = New System.Windows.Forms.Button()
        Me.ProgressLbl = New System.Windows.Forms.Label()
        Me.LicenseInfoProgress = New System.Windows.Forms.ProgressBar()
        Me.RefreshLicenseBtn = New System.Windows.Forms.Button()
        Me.MaxAllowedData = New System.Windows.Forms.Label()
        Me.NumberOfClientsData = New System.Windows.Forms.Label()
        Me.LicensedToData1 = New System.Windows.Forms.Label()
        Me.MaxAllowedLbl = New System.Windows.Forms.Label()
        Me.NumberOfClientsLbl = New System.Windows.Forms.Label()
        Me.LicensedToLbl = New System.Windows.Forms.Label()
        Me.HardDiskPic = New System.Windows.Forms.PictureBox()
        Me.OverCALsPic = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.LanguageGrp = New System.Windows.Forms.GroupBox()
        Me.ClientLanguageCmbo = New System.Windows.Forms.ComboBox()
        Me.ClientLanguageLbl = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PriorityLevelGrp = New System.Windows.Forms.GroupBox()
        Me.PriorityData = New System.Windows.Forms.Label()
        Me.PrioritySlider = New System.Windows.Forms.TrackBar()
        Me.LowestPriorityLbl = New System.Windows.Forms.Label()
        Me.HighestPriorityLbl = New System.Windows.Forms.Label()
        Me.ExplainPrioritiesLbl = New System.Windows.Forms.Label()
        Me.PlaySoundGrp = New System.Windows.Forms.GroupBox()
        Me.OpenSoundFolderBtn = New System.Windows.Forms.Button()
        Me.StopSoundBtn = New System.Windows.Forms.Button()
        Me.TestBtn = New System.Windows.Forms.Button()
        Me.LoopChk = New System.Windows.Forms.CheckBox()
        Me.EnableSoundCmbo = New System.Windows.Forms.ComboBox()
        Me.EnableSoundChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LimitLoginsGrp = New System.Windows.Forms.GroupBox()
        Me.ForcePowerOffOptn = New System.Windows.Forms.RadioButton()
        Me.PowerOffOptn = New System.Windows.Forms.RadioButton()
        Me.ForceLogOffOptn = New System.Windows.Forms.RadioButton()
        Me.ForceRebootOptn = New System.Windows.Forms.RadioButton()
        Me.RebootOptn = New System.Windows.Forms.RadioButton()
        Me.LogOffOptn = New System.Windows.Forms.RadioButton()
        Me.AmountOfSecondsLbl = New System.Windows.Forms.Label()
        Me.WarningTimeLbl = New System.Windows.Forms.Label()
        Me.WarningTimeCmbo = New System.Windows.Forms.ComboBox()
        Me.PerUserLbl = New System.Windows.Forms.Label()
        Me.LimitOfLoginsCmbo = New System.Windows.Forms.ComboBox()
        Me.NumberOfLoginsLbl = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ScheduleLogOffGrp = New System.Windows.Forms.GroupBox()
        Me.SchOpenSoundFolderBtn = New System.Windows.Forms.Button()
        Me.SchStopSoundBtn = New System.Windows.Forms.Button()
        Me.SchTestBtn = New System.Windows.Forms.Button()
        Me.SchLoopChk = New System.Windows.Forms.CheckBox()
        Me.SchEnableSoundCmbo = New System.Windows.Forms.ComboBox()
        Me.SchEnableSoundChk = New System.Windows.Forms.CheckBox()
        Me.SchSundayChk = New System.Windows.Forms.CheckBox()
        Me.SchTuesdayChk = New System.Windows.Forms.CheckBox()
        Me.SchFridayChk = New System.Windows.Forms.CheckBox()
        Me.SchSaturdayChk = New System.Windows.Forms.CheckBox()
        Me.SchThursdayChk = New System.Windows.Forms.CheckBox()
        Me.SchWednesdayChk = New System.Windows.Forms.CheckBox()
        Me.SchMondayChk = New System.Windows.Forms.CheckBox()
        Me.ScheduleMinCmbo = New System.Windows.Forms.ComboBox()
        Me.ScheduleAmCmbo = New System.Windows.Forms.ComboBox()
        Me.ScheduleHrCmbo = New System.Windows.Forms.ComboBox()
        Me.ScheduleEnforcementTypeLbl = New System.Windows.Forms.Label()
        Me.ScheduleEnforceCmbo = New System.Windows.Forms.ComboBox()
        Me.ScheduleLbl = New System.Windows.Forms.Label()
        Me.ScheduleChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.TimeRestrictionGrp = New System.Windows.Forms.GroupBox()
        Me.TimeOpenSoundFolderBtn = New System.Windows.Forms.Button()
        Me.TimeStopSoundBtn = New System.Windows.Forms.Button()
        Me.TimeTestBtn = New System.Windows.Forms.Button()
        Me.TimeLoopChk = New System.Windows.Forms.CheckBox()
        Me.TimeEnableSoundCmbo = New System.Windows.Forms.ComboBox()
        Me.TimeEnableSoundChk = New System.Windows.Forms.CheckBox()
        Me.EnforcementLbl = New System.Windows.Forms.Label()
        Me.TimeResEnforceCmbo = New System.Windows.Forms.ComboBox()
        Me.HoursOptn = New System.Windows.Forms.RadioButton()
        Me.MinutesOptn = New System.Windows.Forms.RadioButton()
        Me.SecondsOptn = New System.Windows.Forms.RadioButton()
        Me.TimeRestrictionCmbo = New System.Windows.Forms.ComboBox()
        Me.TimeRestrictLbl = New System.Windows.Forms.Label()
        Me.TimeRestrictionChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SecurityGrp = New System.Windows.Forms.GroupBox()
        Me.SuspendHibGrp = New System.Windows.Forms.GroupBox()
        Me.AfterClientAwakesEnforce = New System.Windows.Forms.CheckBox()
        Me.SuspendRemoveConnectionOptn2 = New System.Windows.Forms.RadioButton()
        Me.SuspendRemoveConnectionOptn1 = New System.Windows.Forms.RadioButton()
        Me.SecurityStuffGrp2 = New System.Windows.Forms.GroupBox()
        Me.AllowSuspendChk = New System.Windows.Forms.CheckBox()
        Me.EnableLockoutScrnChk = New System.Windows.Forms.CheckBox()
        Me.SystrayChk = New System.Windows.Forms.CheckBox()
        Me.SendStuffGrp = New System.Windows.Forms.GroupBox()
        Me.AllowSendLogOffChk = New System.Windows.Forms.CheckBox()
        Me.AllowSendShutdownChk = New System.Windows.Forms.CheckBox()
        Me.AllowSendRestartChk = New System.Windows.Forms.CheckBox()
        Me.AllowADInfoChk = New System.Windows.Forms.CheckBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.EmailServerInfoGrp = New System.Windows.Forms.GroupBox()
        Me.EmailToData = New System.Windows.Forms.Label()
        Me.EmailAuthData = New System.Windows.Forms.Label()
        Me.EmailFromData = New System.Windows.Forms.Label()
        Me.EmailServerData = New System.Windows.Forms.Label()
        Me.ToEmailLbl = New System.Windows.Forms.Label()
        Me.FromEmailLbl = New System.Windows.Forms.Label()
        Me.EmailAuthLbl = New System.Windows.Forms.Label()
        Me.EmailServerLbl = New System.Windows.Forms.Label()
        Me.ChangeEmailServerBtn = New System.Windows.Forms.Button()
        Me.EmailServerInfoLbl = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.EmailSettingsGrp = New System.Windows.Forms.GroupBox()
        Me.EmailOpt2Chk = New System.Windows.Forms.CheckBox()
        Me.EmailOpt3Chk = New System.Windows.Forms.CheckBox()
        Me.EmailOpt4Chk = New System.Windows.Forms.CheckBox()
        Me.EmailOpt5Chk = New System.Windows.Forms.CheckBox()
        Me.EmailOpt1Chk = New System.Windows.Forms.CheckBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.LogFilesGrp = New System.Windows.Forms.GroupBox()
        Me.NoOfLogs = New System.Windows.Forms.Label()
        Me.LogEntriesData = New System.Windows.Forms.Label()
        Me.LogList = New System.Windows.Forms.ListView()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.LogRefreshBtn = New System.Windows.Forms.ToolStripButton()
        Me.LoadUserLogBtn = New System.Windows.Forms.ToolStripButton()
        Me.PrintLogs = New System.Windows.Forms.ToolStripButton()
        Me.ExportToExcelBtn = New System.Windows.Forms.ToolStripButton()
        Me.DeleteAllLogFilesBtn = New System.Windows.Forms.ToolStripButton()
        Me.DeleteSelectedLogFilesBtn = New System.Windows.Forms.ToolStripButton()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.MessagingGrp = New System.Windows.Forms.GroupBox()
        Me.TypeOfMessageGrp = New System.Windows.Forms.GroupBox()
        Me.MessageToolTipOptn = New System.Windows.Forms.RadioButton()
        Me.MessageNormalViewOptn = New System.Windows.Forms.RadioButton()
        Me.MessageOpenSoundFolderBtn = New System.Windows.Forms.Button()
        Me.MessageStopSoundBtn = New System.Windows.Forms.Button()
        Me.MessageTestBtn = New System.Windows.Forms.Button()
        Me.MessageLoopChk = New System.Windows.Forms.CheckBox()
        Me.MessageEnableSoundCmbo = New System.Windows.Forms.ComboBox()
        Me.MessageEnableSoundChk = New System.Windows.Forms.CheckBox()
        Me.ReplyChk = New System.Windows.Forms.CheckBox()
        Me.SendNameLbl = New System.Windows.Forms.Label()
        Me.UserBoxData = New System.Windows.Forms.TextBox()
        Me.OtherCredentsOptn = New System.Windows.Forms.RadioButton()
        Me.UserNameOptn = New System.Windows.Forms.RadioButton()
        Me.SendMessageCmd = New System.Windows.Forms.Button()
        Me.MessageToClientTxt = New System.Windows.Forms.TextBox()
        Me.SendMessageLbl = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.RemoteExeGrp = New System.Windows.Forms.GroupBox()
        Me.ExecuteACmdBtn = New System.Windows.Forms.Button()
        Me.BlankDomainLbl = New System.Windows.Forms.Label()
        Me.RemoteExeDomainLbl = New System.Windows.Forms.Label()
        Me.RemoteDomainData = New System.Windows.Forms.TextBox()
        Me.RemotePassData = New System.Windows.Forms.TextBox()
        Me.RemoteExePassLbl = New System.Windows.Forms.Label()
        Me.RemoteExeUserLbl = New System.Windows.Forms.Label()
        Me.RemoteUserData = New System.Windows.Forms.TextBox()
        Me.RunAsAdminOptn = New System.Windows.Forms.RadioButton()
        Me.RunAsUserOptn = New System.Windows.Forms.RadioButton()
        Me.ExecuteFileNameLbl = New System.Windows.Forms.Label()
        Me.RemoteExecuteData = New System.Windows.Forms.ComboBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.ComputerInfoTab = New System.Windows.Forms.TabPage()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.LoadComputerInfoBtn = New System.Windows.Forms.ToolStripButton()
        Me.InfoExportBtn = New System.Windows.Forms.ToolStripButton()
        Me.ComputerInfoGrp = New System.Windows.Forms.GroupBox()
        Me.ExportComputerInfoBtn = New System.Windows.Forms.Button()
        Me.LoadComputerInfoBtn2 = New System.Windows.Forms.Button()
        Me.AllComputersOptn = New System.Windows.Forms.RadioButton()
        Me.SelectedComputersOptn = New System.Windows.Forms.RadioButton()
        Me.ComputerInfoLst = New System.Windows.Forms.ListView()
        Me.CIComputer = New System.Windows.Forms.ColumnHeader()
        Me.CIUser = New System.Windows.Forms.ColumnHeader()
        Me.CIIP = New System.Windows.Forms.ColumnHeader()
        Me.CILoginTime = New System.Windows.Forms.ColumnHeader()
        Me.CICheckInTime = New System.Windows.Forms.ColumnHeader()
        Me.CIOS = New System.Windows.Forms.ColumnHeader()
        Me.CIDiskFree = New System.Windows.Forms.ColumnHeader()
        Me.CIDiskTotal = New System.Windows.Forms.ColumnHeader()
        Me.CISerial = New System.Windows.Forms.ColumnHeader()
        Me.CIAdmin = New System.Windows.Forms.ColumnHeader()
        Me.CIRam = New System.Windows.Forms.ColumnHeader()
        Me.CIVersion = New System.Windows.Forms.ColumnHeader()
        Me.RightClickComputerInfo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConnectByIP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveComputerConnectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerInfoImages = New System.Windows.Forms.ImageList(Me.components)
        Me.InfoAdminLbl = New System.Windows.Forms.Label()
        Me.InfoHrsRebootLbl = New System.Windows.Forms.Label()
        Me.InfoRamLbl = New System.Windows.Forms.Label()
        Me.InfoSerialLbl = New System.Windows.Forms.Label()
        Me.InfoDiskSpaceLbl = New System.Windows.Forms.Label()
        Me.InfoOSLbl = New System.Windows.Forms.Label()
        Me.InfoComputerLbl = New System.Windows.Forms.Label()
        Me.InfoIPLbl = New System.Windows.Forms.Label()
        Me.InfoLoginLbl = New System.Windows.Forms.Label()
        Me.InfoUserLbl = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.RemoteIntervalsGrp = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PoolDBConnections = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SyncRemoteCheckin = New System.Windows.Forms.CheckBox()
        Me.RemoteConnectionGrpSub3 = New System.Windows.Forms.GroupBox()
        Me.RoamingUserLbl = New System.Windows.Forms.Label()
        Me.WanChkEnabled = New System.Windows.Forms.CheckBox()
        Me.RemoteConnectionGrpSub2 = New System.Windows.Forms.GroupBox()
        Me.ReloadClientSettingsChk = New System.Windows.Forms.CheckBox()
        Me.Seconds4Lbl = New System.Windows.Forms.Label()
        Me.ReloadSettingsIntervalData = New System.Windows.Forms.TextBox()
        Me.ReloadClientSettingsLbl = New System.Windows.Forms.Label()
        Me.RemoteConnectionGrpSub1 = New System.Windows.Forms.GroupBox()
        Me.MessageIntervalChk = New System.Windows.Forms.CheckBox()
        Me.RemoteMessageLbl = New System.Windows.Forms.Label()
        Me.RemoteCommandsEnabledChk = New System.Windows.Forms.CheckBox()
        Me.SecondsNameLbl = New System.Windows.Forms.Label()
        Me.CheckInIntervalData = New System.Windows.Forms.TextBox()
        Me.SecondsToCheckInLbl = New System.Windows.Forms.Label()
        Me.SpecifyStaticIntervalOptn = New System.Windows.Forms.RadioButton()
        Me.AutomaticRemoteCommandsOptn = New System.Windows.Forms.RadioButton()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RemoteConnectionsGrp = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MessageCheckIntervalData = New System.Windows.Forms.TextBox()
        Me.RemoteCommandsDisabledOptn = New System.Windows.Forms.RadioButton()
        Me.RemoteCommandsEnabledOptn = New System.Windows.Forms.RadioButton()
        Me.TabImages = New System.Windows.Forms.ImageList(Me.components)
        Me.RefreshDataTmr = New System.Windows.Forms.Timer(Me.components)
        Me.CopyList = New System.Windows.Forms.ListBox()
        Me.LogPrintDialog = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LoggedInUsersLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LoggedInUsersData3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.JunkSpaceFillLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UserUsingSoftwareLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UserUsingSoftwareData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BlankSpaceFiller2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ComputerShownLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TotalComputersData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.EmptySpace99 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupControlLevelLbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AlloweClearChk = New System.Windows.Forms.CheckBox()
        Me.CALCountTmr = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SummaryGrp.SuspendLayout()
        Me.GroupsGrp.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupRightClickMenu.SuspendLayout()
        Me.UserNameGrp.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.UserRightClickMenu.SuspendLayout()
        Me.ComputersGrp.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.RightClickLoggedInComputers.SuspendLayout()
        Me.RemoteTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SummaryGrp1.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DirectoryGrpBox.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicensingGrp.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardDiskPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverCALsPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.LanguageGrp.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PriorityLevelGrp.SuspendLayout()
        CType(Me.PrioritySlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PlaySoundGrp.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LimitLoginsGrp.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.ScheduleLogOffGrp.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimeRestrictionGrp.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.SecurityGrp.SuspendLayout()
        Me.SuspendHibGrp.SuspendLayout()
        Me.SecurityStuffGrp2.SuspendLayout()
        Me.SendStuffGrp.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.EmailServerInfoGrp.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmailSettingsGrp.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.LogFilesGrp.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.MessagingGrp.SuspendLayout()
        Me.TypeOfMessageGrp.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RemoteExeGrp.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ComputerInfoTab.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.ComputerInfoGrp.SuspendLayout()
        Me.RightClickComputerInfo.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.RemoteIntervalsGrp.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.RemoteConnectionGrpSub3.SuspendLayout()
        Me.RemoteConnectionGrpSub2.SuspendLayout()
        Me.RemoteConnectionGrpSub1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RemoteConnectionsGrp.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'MenuStrip1
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(885, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        'FileToolStripMenuItem
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.SaveAsDefaultSettingsToolStripMenuItem, Me.RemoveDeToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        'SaveToolStripMenuItem
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        'SaveAsDefaultSettingsToolStripMenuItem
        Me.SaveAsDefaultSettingsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsDefaultSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsDefaultSettingsToolStripMenuItem.Name = "SaveAsDefaultSettingsToolStripMenuItem"
        Me.SaveAsDefaultSettingsToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.SaveAsDefaultSettingsToolStripMenuItem.Text = "Save as &Default Settings"
        'RemoveDeToolStripMenuItem
        Me.RemoveDeToolStripMenuItem.Image = My.Resources.Resources.Favorites_Delete
        Me.RemoveDeToolStripMenuItem.Name = "RemoveDeToolStripMenuItem"
        Me.RemoveDeToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.RemoveDeToolStripMenuItem.Text = "Clear Default Settings"
        'ExitToolStripMenuItem
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        'EditToolStripMenuItem
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupWizardToolStripMenuItem, Me.SetConnectionIntervalsToolStripMenuItem, Me.SetTheRemoteApplicationPathToolStripMenuItem, Me.SubSeverSetupToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.GroupRestrictionsToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        'SetupWizardToolStripMenuItem
        Me.SetupWizardToolStripMenuItem.Image = CType(resources.GetObject("SetupWizardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetupWizardToolStripMenuItem.Name = "SetupWizardToolStripMenuItem"
        Me.SetupWizardToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SetupWizardToolStripMenuItem.Text = "&Configuration"
        'SetConnectionIntervalsToolStripMenuItem
        Me.SetConnectionIntervalsToolStripMenuItem.Image = CType(resources.GetObject("SetConnectionIntervalsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetConnectionIntervalsToolStripMenuItem.Name = "SetConnectionIntervalsToolStripMenuItem"
        Me.SetConnectionIntervalsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SetConnectionIntervalsToolStripMenuItem.Text = "Set &Connection Intervals"
        'SetTheRemoteApplicationPathToolStripMenuItem
        Me.SetTheRemoteApplicationPathToolStripMenuItem.Image = CType(resources.GetObject("SetTheRemoteApplicationPathToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetTheRemoteApplicationPathToolStripMenuItem.Name = "SetTheRemoteApplicationPathToolStripMenuItem"
        Me.SetTheRemoteApplicationPathToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SetTheRemoteApplicationPathToolStripMenuItem.Text = "Set The &Remote Application Path"
        'SubSeverSetupToolStripMenuItem
        Me.SubSeverSetupToolStripMenuItem.Image = CType(resources.GetObject("SubSeverSetupToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SubSeverSetupToolStripMenuItem.Name = "SubSeverSetupToolStripMenuItem"
        Me.SubSeverSetupToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.SubSeverSetupToolStripMenuItem.Text = "Add &Sub-Server"
        'LanguageToolStripMenuItem
        Me.LanguageToolStripMenuItem.Image = CType(resources.GetObject("LanguageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.LanguageToolStripMenuItem.Text = "&Language"
        'GroupRestrictionsToolStripMenuItem
        Me.GroupRestrictionsToolStripMenuItem.Image = CType(resources.GetObject("GroupRestrictionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GroupRestrictionsToolStripMenuItem.Name = "GroupRestrictionsToolStripMenuItem"
        Me.GroupRestrictionsToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GroupRestrictionsToolStripMenuItem.Text = "Group Restrictions"
        'HelpToolStripMenuItem
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.RegisterToolStripMenuItem, Me.WebsiteToolStripMenuItem, Me.ReActivateToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        'HelpToolStripMenuItem1
        Me.HelpToolStripMenuItem1.Image = CType(resources.GetObject("HelpToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(155, 22)
        Me.HelpToolStripMenuItem1.Text = "Hel&p"
        'RegisterToolStripMenuItem
        Me.RegisterToolStripMenuItem.Image = CType(resources.GetObject("RegisterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.RegisterToolStripMenuItem.Text = "&Register"
        'WebsiteToolStripMenuItem
        Me.WebsiteToolStripMenuItem.Image = CType(resources.GetObject("WebsiteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.WebsiteToolStripMenuItem.Text = "&Website"
        'ReActivateToolStripMenuItem
        Me.ReActivateToolStripMenuItem.Image = CType(resources.GetObject("ReActivateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReActivateToolStripMenuItem.Name = "ReActivateToolStripMenuItem"
        Me.ReActivateToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ReActivateToolStripMenuItem.Text = "ReActivate"
        'AboutToolStripMenuItem
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        'SummaryGrp
        Me.SummaryGrp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SummaryGrp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveBtn, Me.Configuration, Me.ToolStripSeparator2, Me.DomainLbl, Me.DomainsCombo, Me.ToolStripSeparator1, Me.SubServerChangeLbl, Me.SubServerCmbo, Me.AddSubServerBtn, Me.RemoveSubServerBtn, Me.ToolStripSeparator5, Me.ADAccessMethod, Me.ADAccessCmbo})
        Me.SummaryGrp.Location = New System.Drawing.Point(0, 24)
        Me.SummaryGrp.Name = "SummaryGrp"
        Me.SummaryGrp.Size = New System.Drawing.Size(885, 25)
        Me.SummaryGrp.TabIndex = 1
        Me.SummaryGrp.Text = "ToolStrip1"
        'SaveBtn
        Me.SaveBtn.Enabled = False
        Me.SaveBtn.Image = CType(resources.GetObject("SaveBtn.Image"), System.Drawing.Image)
        Me.SaveBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(51, 22)
        Me.SaveBtn.Text = "Save"
        'Configuration
        Me.Configuration.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Configuration.Image = CType(resources.GetObject("Configuration.Image"), System.Drawing.Image)
        Me.Configuration.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Configuration.Name = "Configuration"
        Me.Configuration.Size = New System.Drawing.Size(23, 22)
        Me.Configuration.Text = "Configuration"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        'DomainLbl
        Me.DomainLbl.Name = "DomainLbl"
        Me.DomainLbl.Size = New System.Drawing.Size(46, 22)
        Me.DomainLbl.Text = "Domain:"
        'DomainsCombo
        Me.DomainsCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DomainsCombo.Name = "DomainsCombo"
        Me.DomainsCombo.Size = New System.Drawing.Size(191, 25)
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'SubServerChangeLbl
        Me.SubServerChangeLbl.Name = "SubServerChangeLbl"
        Me.SubServerChangeLbl.Size = New System.Drawing.Size(65, 22)
        Me.SubServerChangeLbl.Text = "Sub-Server:"
        'SubServerCmbo
        Me.SubServerCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SubServerCmbo.Name = "SubServerCmbo"
        Me.SubServerCmbo.Size = New System.Drawing.Size(151, 25)
        'AddSubServerBtn
        Me.AddSubServerBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddSubServerBtn.Image = CType(resources.GetObject("AddSubServerBtn.Image"), System.Drawing.Image)
        Me.AddSubServerBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddSubServerBtn.Name = "AddSubServerBtn"
        Me.AddSubServerBtn.Size = New System.Drawing.Size(23, 22)
        Me.AddSubServerBtn.Text = "Add SubServer"
        'RemoveSubServerBtn
        Me.RemoveSubServerBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveSubServerBtn.Image = CType(resources.GetObject("RemoveSubServerBtn.Image"), System.Drawing.Image)
        Me.RemoveSubServerBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveSubServerBtn.Name = "RemoveSubServerBtn"
        Me.RemoveSubServerBtn.Size = New System.Drawing.Size(23, 22)
        Me.RemoveSubServerBtn.Text = "Remove SubServer"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        'ADAccessMethod
        Me.ADAccessMethod.Name = "ADAccessMethod"
        Me.ADAccessMethod.Size = New System.Drawing.Size(96, 22)
        Me.ADAccessMethod.Text = "AD Access Method"
        'ADAccessCmbo
        Me.ADAccessCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ADAccessCmbo.Items.AddRange(New Object() {"WinNT", "LDAP"})
        Me.ADAccessCmbo.Name = "ADAccessCmbo"
        Me.ADAccessCmbo.Size = New System.Drawing.Size(75, 25)
        'GroupsGrp
        Me.GroupsGrp.BackColor = System.Drawing.Color.Transparent
        Me.GroupsGrp.Controls.Add(Me.GroupsFilterCmbo)
        Me.GroupsGrp.Controls.Add(Me.ToolStrip3)
        Me.GroupsGrp.Controls.Add(Me.GroupsLst)
        Me.GroupsGrp.Controls.Add(Me.GroupFinallySearchBtn)
        Me.GroupsGrp.Controls.Add(Me.GroupSearchTxt)
        Me.GroupsGrp.Controls.Add(Me.SearchGroupsLbl)
        Me.GroupsGrp.Location = New System.Drawing.Point(12, 53)
        Me.GroupsGrp.Name = "GroupsGrp"
        Me.GroupsGrp.Size = New System.Drawing.Size(277, 241)
        Me.GroupsGrp.TabIndex = 3
        Me.GroupsGrp.TabStop = False
        Me.GroupsGrp.Text = "Groups"
        'GroupsFilterCmbo
        Me.GroupsFilterCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupsFilterCmbo.FormattingEnabled = True
        Me.GroupsFilterCmbo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GroupsFilterCmbo.Items.AddRange(New Object() {"Show All", "Show Only Enabled", "Show Only Disabled", "Show Only Cached Groups"})
        Me.GroupsFilterCmbo.Location = New System.Drawing.Point(32, 217)
        Me.GroupsFilterCmbo.Name = "GroupsFilterCmbo"
        Me.GroupsFilterCmbo.Size = New System.Drawing.Size(235, 21)
        Me.GroupsFilterCmbo.TabIndex = 1
        'ToolStrip3
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveGroupSettingsBtn, Me.RefreshGroupListBtn, Me.SelectAllGroupBtn, Me.DeselectAllGroupBtn, Me.AlphabetizeGroupsBtn, Me.SpeedyGroupBtnChk, Me.SearchGroupsBtn, Me.CacheGroups})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(5, 16)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(24, 186)
        Me.ToolStrip3.TabIndex = 16
        Me.ToolStrip3.Text = "ToolStrip3"
        'RemoveGroupSettingsBtn
        Me.RemoveGroupSettingsBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveGroupSettingsBtn.Image = CType(resources.GetObject("RemoveGroupSettingsBtn.Image"), System.Drawing.Image)
        Me.RemoveGroupSettingsBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveGroupSettingsBtn.Name = "RemoveGroupSettingsBtn"
        Me.RemoveGroupSettingsBtn.Size = New System.Drawing.Size(22, 20)
        Me.RemoveGroupSettingsBtn.Text = "ToolStripButton4"
        Me.RemoveGroupSettingsBtn.ToolTipText = "Disable Group Setting"
        'RefreshGroupListBtn
        Me.RefreshGroupListBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshGroupListBtn.Image = CType(resources.GetObject("RefreshGroupListBtn.Image"), System.Drawing.Image)
        Me.RefreshGroupListBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshGroupListBtn.Name = "RefreshGroupListBtn"
        Me.RefreshGroupListBtn.Size = New System.Drawing.Size(22, 20)
        Me.RefreshGroupListBtn.Text = "ToolStripButton5"
        Me.RefreshGroupListBtn.ToolTipText = "Refresh List"
        'SelectAllGroupBtn
        Me.SelectAllGroupBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectAllGroupBtn.Image = CType(resources.GetObject("SelectAllGroupBtn.Image"), System.Drawing.Image)
        Me.SelectAllGroupBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectAllGroupBtn.Name = "SelectAllGroupBtn"
        Me.SelectAllGroupBtn.Size = New System.Drawing.Size(22, 20)
        Me.SelectAllGroupBtn.Text = "ToolStripButton6"
        Me.SelectAllGroupBtn.ToolTipText = "Select All Groups"
        'DeselectAllGroupBtn
        Me.DeselectAllGroupBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeselectAllGroupBtn.Image = CType(resources.GetObject("DeselectAllGroupBtn.Image"), System.Drawing.Image)
        Me.DeselectAllGroupBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeselectAllGroupBtn.Name = "DeselectAllGroupBtn"
        Me.DeselectAllGroupBtn.Size = New System.Drawing.Size(22, 20)
        Me.DeselectAllGroupBtn.Text = "ToolStripButton7"
        Me.DeselectAllGroupBtn.ToolTipText = "DeSelect All Groups"
        'AlphabetizeGroupsBtn
        Me.AlphabetizeGroupsBtn.Checked = True
        Me.AlphabetizeGroupsBtn.CheckOnClick = True
        Me.AlphabetizeGroupsBtn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlphabetizeGroupsBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AlphabetizeGroupsBtn.Image = My.Resources.Resources.Sort_A_to_Z1
        Me.AlphabetizeGroupsBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlphabetizeGroupsBtn.Name = "AlphabetizeGroupsBtn"
        Me.AlphabetizeGroupsBtn.Size = New System.Drawing.Size(22, 20)
        Me.AlphabetizeGroupsBtn.Text = "Sort"
        'SpeedyGroupBtnChk
        Me.SpeedyGroupBtnChk.CheckOnClick = True
        Me.SpeedyGroupBtnChk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SpeedyGroupBtnChk.Image = CType(resources.GetObject("SpeedyGroupBtnChk.Image"), System.Drawing.Image)
        Me.SpeedyGroupBtnChk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SpeedyGroupBtnChk.Name = "SpeedyGroupBtnChk"
        Me.SpeedyGroupBtnChk.Size = New System.Drawing.Size(22, 20)
        Me.SpeedyGroupBtnChk.Text = "Speedy use option while clicking groups"
        'SearchGroupsBtn
        Me.SearchGroupsBtn.CheckOnClick = True
        Me.SearchGroupsBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchGroupsBtn.Image = My.Resources.Resources.Symbol_Search
        Me.SearchGroupsBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchGroupsBtn.Name = "SearchGroupsBtn"
        Me.SearchGroupsBtn.Size = New System.Drawing.Size(22, 20)
        Me.SearchGroupsBtn.Text = "Search"
        'CacheGroups
        Me.CacheGroups.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CacheGroups.Image = My.Resources.Resources.Network_Harddisk
        Me.CacheGroups.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CacheGroups.Name = "CacheGroups"
        Me.CacheGroups.Size = New System.Drawing.Size(22, 20)
        Me.CacheGroups.Text = "Cache"
        Me.CacheGroups.ToolTipText = "Cache Groups Currently In View"
        'GroupsLst
        Me.GroupsLst.BackgroundImage = CType(resources.GetObject("GroupsLst.BackgroundImage"), System.Drawing.Image)
        Me.GroupsLst.ContextMenuStrip = Me.GroupRightClickMenu
        Me.GroupsLst.GridLines = True
        Me.GroupsLst.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.GroupsLst.HideSelection = False
        Me.GroupsLst.Location = New System.Drawing.Point(32, 18)
        Me.GroupsLst.Name = "GroupsLst"
        Me.GroupsLst.Size = New System.Drawing.Size(235, 190)
        Me.GroupsLst.SmallImageList = Me.GroupImages
        Me.GroupsLst.TabIndex = 0
        Me.GroupsLst.UseCompatibleStateImageBehavior = False
        'GroupRightClickMenu
        Me.GroupRightClickMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopySelectedGroupSettingsToolStripMenuItem, Me.PasteGroupSettingsToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveSettingsToolStripMenuItem})
        Me.GroupRightClickMenu.Name = "GroupRightClickMenu"
        Me.GroupRightClickMenu.Size = New System.Drawing.Size(218, 76)
        'CopySelectedGroupSettingsToolStripMenuItem
        Me.CopySelectedGroupSettingsToolStripMenuItem.Image = CType(resources.GetObject("CopySelectedGroupSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopySelectedGroupSettingsToolStripMenuItem.Name = "CopySelectedGroupSettingsToolStripMenuItem"
        Me.CopySelectedGroupSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.CopySelectedGroupSettingsToolStripMenuItem.Text = "&Copy Selected Group Settings"
        'PasteGroupSettingsToolStripMenuItem
        Me.PasteGroupSettingsToolStripMenuItem.Image = CType(resources.GetObject("PasteGroupSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteGroupSettingsToolStripMenuItem.Name = "PasteGroupSettingsToolStripMenuItem"
        Me.PasteGroupSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.PasteGroupSettingsToolStripMenuItem.Text = "&Paste Group Settings"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(214, 6)
        'RemoveSettingsToolStripMenuItem
        Me.RemoveSettingsToolStripMenuItem.Image = CType(resources.GetObject("RemoveSettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveSettingsToolStripMenuItem.Name = "RemoveSettingsToolStripMenuItem"
        Me.RemoveSettingsToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.RemoveSettingsToolStripMenuItem.Text = "&Remove Settings"
        'GroupImages
        Me.GroupImages.ImageStream = CType(resources.GetObject("GroupImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.GroupImages.TransparentColor = System.Drawing.Color.Transparent
        Me.GroupImages.Images.SetKeyName(0, "User Group Home13x13Enabled.png")
        Me.GroupImages.Images.SetKeyName(1, "User Group Home13x13.png")
        Me.GroupImages.Images.SetKeyName(2, "GlobeBW.png")
        Me.GroupImages.Images.SetKeyName(3, "GlobeColor.png")
        Me.GroupImages.Images.SetKeyName(4, "UserAccount.gif")
        Me.GroupImages.Images.SetKeyName(5, "UserAccountDisabled.gif")
        Me.GroupImages.Images.SetKeyName(6, "UserGroupModifiedColor16x13.png")
        Me.GroupImages.Images.SetKeyName(7, "UserGroupModifiedBW16x13.png")
        Me.GroupImages.Images.SetKeyName(8, "Harddisk.png")
        'GroupFinallySearchBtn
        Me.GroupFinallySearchBtn.Image = My.Resources.Resources.Symbol_Search
        Me.GroupFinallySearchBtn.Location = New System.Drawing.Point(239, 189)
        Me.GroupFinallySearchBtn.Name = "GroupFinallySearchBtn"
        Me.GroupFinallySearchBtn.Size = New System.Drawing.Size(30, 24)
        Me.GroupFinallySearchBtn.TabIndex = 21
        Me.GroupFinallySearchBtn.UseVisualStyleBackColor = True
        Me.GroupFinallySearchBtn.Visible = False
        'GroupSearchTxt
        Me.GroupSearchTxt.Location = New System.Drawing.Point(107, 192)
        Me.GroupSearchTxt.Name = "GroupSearchTxt"
        Me.GroupSearchTxt.Size = New System.Drawing.Size(131, 20)
        Me.GroupSearchTxt.TabIndex = 20
        Me.GroupSearchTxt.Visible = False
        'SearchGroupsLbl
        Me.SearchGroupsLbl.AutoSize = True
        Me.SearchGroupsLbl.Location = New System.Drawing.Point(30, 195)
        Me.SearchGroupsLbl.Name = "SearchGroupsLbl"
        Me.SearchGroupsLbl.Size = New System.Drawing.Size(71, 13)
        Me.SearchGroupsLbl.TabIndex = 22
        Me.SearchGroupsLbl.Text = "Search/Filter:"
        Me.SearchGroupsLbl.Visible = False
        'UserNameGrp
        Me.UserNameGrp.BackColor = System.Drawing.Color.Transparent
        Me.UserNameGrp.Controls.Add(Me.UsersFilterCmbo)
        Me.UserNameGrp.Controls.Add(Me.ToolStrip2)
        Me.UserNameGrp.Controls.Add(Me.UserNameLst)
        Me.UserNameGrp.Controls.Add(Me.UserFinallySearchBtn)
        Me.UserNameGrp.Controls.Add(Me.UserSearchTxt)
        Me.UserNameGrp.Controls.Add(Me.UserSearchLbl)
        Me.UserNameGrp.Location = New System.Drawing.Point(295, 53)
        Me.UserNameGrp.Name = "UserNameGrp"
        Me.UserNameGrp.Size = New System.Drawing.Size(276, 241)
        Me.UserNameGrp.TabIndex = 4
        Me.UserNameGrp.TabStop = False
        Me.UserNameGrp.Text = "Users"
        'UsersFilterCmbo
        Me.UsersFilterCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UsersFilterCmbo.FormattingEnabled = True
        Me.UsersFilterCmbo.Items.AddRange(New Object() {"Show All", "Show Only Enabled", "Show Only Disabled", "Show Only Cached Users"})
        Me.UsersFilterCmbo.Location = New System.Drawing.Point(32, 217)
        Me.UsersFilterCmbo.Name = "UsersFilterCmbo"
        Me.UsersFilterCmbo.Size = New System.Drawing.Size(235, 21)
        Me.UsersFilterCmbo.TabIndex = 3
        'ToolStrip2
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisableUserBtn, Me.RefreshUserListBtn, Me.UserSelectAllBtn, Me.DeselectAllUserBtn, Me.AlphabetizeUsersBtn, Me.SpeedyUserBtnChk, Me.SearchUsersBtn, Me.ToolStripButton3})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(24, 186)
        Me.ToolStrip2.TabIndex = 16
        Me.ToolStrip2.Text = "ToolStrip2"
        'DisableUserBtn
        Me.DisableUserBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DisableUserBtn.Image = CType(resources.GetObject("DisableUserBtn.Image"), System.Drawing.Image)
        Me.DisableUserBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DisableUserBtn.Name = "DisableUserBtn"
        Me.DisableUserBtn.Size = New System.Drawing.Size(22, 20)
        Me.DisableUserBtn.Text = "ToolStripButton4"
        Me.DisableUserBtn.ToolTipText = "Disable User Setting"
        'RefreshUserListBtn
        Me.RefreshUserListBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshUserListBtn.Image = CType(resources.GetObject("RefreshUserListBtn.Image"), System.Drawing.Image)
        Me.RefreshUserListBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        InitializeUsersComputersOverviewLogins()
        InitializeLoginsScheduleSecurityEmail()
        InitializeLogFilesToolsConnections()
        InitializeStatusStripTimersForm()
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupWizardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetConnectionIntervalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetTheRemoteApplicationPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubSeverSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SummaryGrp As System.Windows.Forms.ToolStrip
    Friend WithEvents SaveBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents Configuration As System.Windows.Forms.ToolStripButton
    Friend WithEvents DomainLbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DomainsCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents GroupsGrp As System.Windows.Forms.GroupBox
    Friend WithEvents UserNameGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ComputersGrp As System.Windows.Forms.GroupBox
    Friend WithEvents RemoteTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents UserNameLst As System.Windows.Forms.ListView
    Friend WithEvents GroupsLst As System.Windows.Forms.ListView
    Friend WithEvents ComputersLst As System.Windows.Forms.ListView
    Friend WithEvents LicensingGrp As System.Windows.Forms.GroupBox
    Friend WithEvents SummaryGrp1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents RemoveComputerConnectionBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshComputerList As System.Windows.Forms.ToolStripButton
    Friend WithEvents SelectAllComputersBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeSelectAllComputersBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoteConnectBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents RemoveGroupSettingsBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshGroupListBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SelectAllGroupBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeselectAllGroupBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents DisableUserBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshUserListBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents UserSelectAllBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeselectAllUserBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip4 As System.Windows.Forms.ToolStrip
    Friend WithEvents RemoteLogoutBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoteRestartBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoteShutdownBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RemoteUnloadBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubLbl As System.Windows.Forms.Label
    Friend WithEvents LoginsAllowedLbl As System.Windows.Forms.Label
    Friend WithEvents UserLbl As System.Windows.Forms.Label
    Friend WithEvents CurrentLoginsLbl As System.Windows.Forms.Label
    Friend WithEvents ActionLbl As System.Windows.Forms.Label
    Friend WithEvents SecondsLbl As System.Windows.Forms.Label
    Friend WithEvents TimeRestrictionLbl As System.Windows.Forms.Label
    Friend WithEvents ScheduledLogOffLbl As System.Windows.Forms.Label
    Friend WithEvents SoundLbl As System.Windows.Forms.Label
    Friend WithEvents NumberOfClientsLbl As System.Windows.Forms.Label
    Friend WithEvents LicensedToLbl As System.Windows.Forms.Label
    Friend WithEvents MaxAllowedLbl As System.Windows.Forms.Label
    Friend WithEvents LicensedToData1 As System.Windows.Forms.Label
    Friend WithEvents MaxAllowedData As System.Windows.Forms.Label
    Friend WithEvents NumberOfClientsData As System.Windows.Forms.Label
    Friend WithEvents LimitLoginsGrp As System.Windows.Forms.GroupBox
    Friend WithEvents LimitOfLoginsCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents NumberOfLoginsLbl As System.Windows.Forms.Label
    Friend WithEvents RebootOptn As System.Windows.Forms.RadioButton
    Friend WithEvents LogOffOptn As System.Windows.Forms.RadioButton
    Friend WithEvents AmountOfSecondsLbl As System.Windows.Forms.Label
    Friend WithEvents WarningTimeLbl As System.Windows.Forms.Label
    Friend WithEvents WarningTimeCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents PerUserLbl As System.Windows.Forms.Label
    Friend WithEvents ForcePowerOffOptn As System.Windows.Forms.RadioButton
    Friend WithEvents PowerOffOptn As System.Windows.Forms.RadioButton
    Friend WithEvents ForceLogOffOptn As System.Windows.Forms.RadioButton
    Friend WithEvents ForceRebootOptn As System.Windows.Forms.RadioButton
    Friend WithEvents PlaySoundGrp As System.Windows.Forms.GroupBox
    Friend WithEvents TestBtn As System.Windows.Forms.Button
    Friend WithEvents LoopChk As System.Windows.Forms.CheckBox
    Friend WithEvents EnableSoundCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents EnableSoundChk As System.Windows.Forms.CheckBox
    Friend WithEvents ScheduleLogOffGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ScheduleChk As System.Windows.Forms.CheckBox
    Friend WithEvents TimeRestrictionGrp As System.Windows.Forms.GroupBox
    Friend WithEvents TimeRestrictLbl As System.Windows.Forms.Label
    Friend WithEvents TimeRestrictionChk As System.Windows.Forms.CheckBox
    Friend WithEvents EnforcementLbl As System.Windows.Forms.Label
    Friend WithEvents TimeResEnforceCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents HoursOptn As System.Windows.Forms.RadioButton
    Friend WithEvents MinutesOptn As System.Windows.Forms.RadioButton
    Friend WithEvents SecondsOptn As System.Windows.Forms.RadioButton
    Friend WithEvents TimeRestrictionCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents ScheduleLbl As System.Windows.Forms.Label
    Friend WithEvents ScheduleEnforcementTypeLbl As System.Windows.Forms.Label
    Friend WithEvents ScheduleEnforceCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents SchSundayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchTuesdayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchFridayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchSaturdayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchThursdayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchWednesdayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchMondayChk As System.Windows.Forms.CheckBox
    Friend WithEvents ScheduleMinCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents ScheduleAmCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents ScheduleHrCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents SecurityGrp As System.Windows.Forms.GroupBox
    Friend WithEvents AllowADInfoChk As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip5 As System.Windows.Forms.ToolStrip
    Friend WithEvents LogRefreshBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintLogs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportToExcelBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents LogFilesGrp As System.Windows.Forms.GroupBox
    Friend WithEvents LogList As System.Windows.Forms.ListView
    Friend WithEvents RemoteExeGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ExecuteACmdBtn As System.Windows.Forms.Button
    Friend WithEvents ExecuteFileNameLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteExecuteData As System.Windows.Forms.ComboBox
    Friend WithEvents MessagingGrp As System.Windows.Forms.GroupBox
    Friend WithEvents SendMessageCmd As System.Windows.Forms.Button
    Friend WithEvents MessageToClientTxt As System.Windows.Forms.TextBox
    Friend WithEvents SendMessageLbl As System.Windows.Forms.Label
    Friend WithEvents EmailServerInfoGrp As System.Windows.Forms.GroupBox
    Friend WithEvents EmailServerInfoLbl As System.Windows.Forms.Label
    Friend WithEvents EmailSettingsGrp As System.Windows.Forms.GroupBox
    Friend WithEvents EmailOpt2Chk As System.Windows.Forms.CheckBox
    Friend WithEvents EmailOpt3Chk As System.Windows.Forms.CheckBox
    Friend WithEvents EmailOpt4Chk As System.Windows.Forms.CheckBox
    Friend WithEvents EmailOpt5Chk As System.Windows.Forms.CheckBox
    Friend WithEvents EmailOpt1Chk As System.Windows.Forms.CheckBox
    Friend WithEvents ChangeEmailServerBtn As System.Windows.Forms.Button
    Friend WithEvents ToEmailLbl As System.Windows.Forms.Label
    Friend WithEvents FromEmailLbl As System.Windows.Forms.Label
    Friend WithEvents EmailAuthLbl As System.Windows.Forms.Label
    Friend WithEvents EmailServerLbl As System.Windows.Forms.Label
    Friend WithEvents EmailToData As System.Windows.Forms.Label
    Friend WithEvents EmailAuthData As System.Windows.Forms.Label
    Friend WithEvents EmailFromData As System.Windows.Forms.Label
    Friend WithEvents EmailServerData As System.Windows.Forms.Label
    Friend WithEvents ComputerInfoTab As System.Windows.Forms.TabPage
    Friend WithEvents ComputerInfoGrp As System.Windows.Forms.GroupBox
    Friend WithEvents InfoComputerLbl As System.Windows.Forms.Label
    Friend WithEvents InfoIPLbl As System.Windows.Forms.Label
    Friend WithEvents InfoLoginLbl As System.Windows.Forms.Label
    Friend WithEvents InfoUserLbl As System.Windows.Forms.Label
    Friend WithEvents InfoOSLbl As System.Windows.Forms.Label
    Friend WithEvents InfoAdminLbl As System.Windows.Forms.Label
    Friend WithEvents InfoHrsRebootLbl As System.Windows.Forms.Label
    Friend WithEvents InfoRamLbl As System.Windows.Forms.Label
    Friend WithEvents InfoSerialLbl As System.Windows.Forms.Label
    Friend WithEvents InfoDiskSpaceLbl As System.Windows.Forms.Label
    Friend WithEvents ToolStrip6 As System.Windows.Forms.ToolStrip
    Friend WithEvents InfoExportBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshDataTmr As System.Windows.Forms.Timer
    Friend WithEvents UserData As System.Windows.Forms.Label
    Friend WithEvents LoginsAllowedData As System.Windows.Forms.Label
    Friend WithEvents CurrentLoginsData As System.Windows.Forms.Label
    Friend WithEvents SoundData As System.Windows.Forms.Label
    Friend WithEvents ScheduledLogOffData As System.Windows.Forms.Label
    Friend WithEvents TimeRestrictionData As System.Windows.Forms.Label
    Friend WithEvents SecondsData As System.Windows.Forms.Label
    Friend WithEvents ActionData As System.Windows.Forms.Label
    Friend WithEvents SubData As System.Windows.Forms.Label
    Friend WithEvents UserWillBeSaved As System.Windows.Forms.RadioButton
    Friend WithEvents GroupWillBeSaved As System.Windows.Forms.RadioButton
    Friend WithEvents PriorityLevelGrp As GroupBox
    Friend WithEvents PrioritySlider As TrackBar
    Friend WithEvents LowestPriorityLbl As Label
    Friend WithEvents HighestPriorityLbl As Label
    Friend WithEvents PriorityData As Label
    Friend WithEvents ExplainPrioritiesLbl As Label
    Friend WithEvents GroupImages As ImageList
    Friend WithEvents UserImages As ImageList
    Friend WithEvents ComputerImages As ImageList
    Friend WithEvents ComputerInfoLst As ListView
    Friend WithEvents CIComputer As ColumnHeader
    Friend WithEvents CIUser As ColumnHeader
    Friend WithEvents CIIP As ColumnHeader
    Friend WithEvents CILoginTime As ColumnHeader
    Friend WithEvents CICheckInTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents CIOS As System.Windows.Forms.ColumnHeader
    Friend WithEvents CIDiskFree As System.Windows.Forms.ColumnHeader
    Friend WithEvents CIDiskTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents CISerial As System.Windows.Forms.ColumnHeader
    Friend WithEvents CIAdmin As System.Windows.Forms.ColumnHeader
    Friend WithEvents LoadComputerInfoBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents AllComputersOptn As System.Windows.Forms.RadioButton
    Friend WithEvents SelectedComputersOptn As System.Windows.Forms.RadioButton
    Friend WithEvents ComputerInfoImages As System.Windows.Forms.ImageList
    Friend WithEvents CIRam As System.Windows.Forms.ColumnHeader
    Friend WithEvents LanguageGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ClientLanguageCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents ClientLanguageLbl As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UsersFilterCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupsFilterCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents UserBoxData As System.Windows.Forms.TextBox
    Friend WithEvents OtherCredentsOptn As System.Windows.Forms.RadioButton
    Friend WithEvents UserNameOptn As System.Windows.Forms.RadioButton
    Friend WithEvents SendNameLbl As System.Windows.Forms.Label
    Friend WithEvents ReplyChk As System.Windows.Forms.CheckBox
    Friend WithEvents StopSoundBtn As System.Windows.Forms.Button
    Friend WithEvents OpenSoundFolderBtn As System.Windows.Forms.Button
    Friend WithEvents TimeOpenSoundFolderBtn As System.Windows.Forms.Button
    Friend WithEvents TimeStopSoundBtn As System.Windows.Forms.Button
    Friend WithEvents TimeTestBtn As System.Windows.Forms.Button
    Friend WithEvents TimeLoopChk As System.Windows.Forms.CheckBox
    Friend WithEvents TimeEnableSoundCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents TimeEnableSoundChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchOpenSoundFolderBtn As System.Windows.Forms.Button
    Friend WithEvents SchStopSoundBtn As System.Windows.Forms.Button
    Friend WithEvents SchTestBtn As System.Windows.Forms.Button
    Friend WithEvents SchLoopChk As System.Windows.Forms.CheckBox
    Friend WithEvents SchEnableSoundCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents SchEnableSoundChk As System.Windows.Forms.CheckBox
    Friend WithEvents MessageOpenSoundFolderBtn As System.Windows.Forms.Button
    Friend WithEvents MessageStopSoundBtn As System.Windows.Forms.Button
    Friend WithEvents MessageTestBtn As System.Windows.Forms.Button
    Friend WithEvents MessageLoopChk As System.Windows.Forms.CheckBox
    Friend WithEvents MessageEnableSoundCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents MessageEnableSoundChk As System.Windows.Forms.CheckBox
    Friend WithEvents TypeOfMessageGrp As System.Windows.Forms.GroupBox
    Friend WithEvents MessageToolTipOptn As System.Windows.Forms.RadioButton
    Friend WithEvents MessageNormalViewOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RemoteExePassLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteExeUserLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteUserData As System.Windows.Forms.TextBox
    Friend WithEvents RunAsAdminOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RunAsUserOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RemoteExeDomainLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteDomainData As System.Windows.Forms.TextBox
    Friend WithEvents RemotePassData As System.Windows.Forms.TextBox
    Friend WithEvents BlankDomainLbl As System.Windows.Forms.Label
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents RemoteIntervalsGrp As System.Windows.Forms.GroupBox
    Friend WithEvents SpecifyStaticIntervalOptn As System.Windows.Forms.RadioButton
    Friend WithEvents AutomaticRemoteCommandsOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RemoteConnectionsGrp As System.Windows.Forms.GroupBox
    Friend WithEvents RemoteCommandsDisabledOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RemoteCommandsEnabledOptn As System.Windows.Forms.RadioButton
    Friend WithEvents RefreshLicenseBtn As System.Windows.Forms.Button
    Friend WithEvents LicenseInfoProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressLbl As System.Windows.Forms.Label
    Friend WithEvents RemoveCALBtn As System.Windows.Forms.Button
    Friend WithEvents AddCALBtn As System.Windows.Forms.Button
    Friend WithEvents SubServerChangeLbl As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SubServerCmbo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AddSubServerBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupRightClickMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopySelectedGroupSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteGroupSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyList As System.Windows.Forms.ListBox
    Friend WithEvents UserRightClickMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyUserSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteUserSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveUserSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadUserLogBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents LogPrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveAsDefaultSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MessageCheckIntervalData As System.Windows.Forms.TextBox
    Friend WithEvents RightClickComputerInfo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveComputerConnectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightClickLoggedInComputers As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveComputerConnectionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabImages As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents RemoteConnectionGrpSub1 As System.Windows.Forms.GroupBox
    Friend WithEvents MessageIntervalChk As System.Windows.Forms.CheckBox
    Friend WithEvents RemoteMessageLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteCommandsEnabledChk As System.Windows.Forms.CheckBox
    Friend WithEvents SecondsNameLbl As System.Windows.Forms.Label
    Friend WithEvents CheckInIntervalData As System.Windows.Forms.TextBox
    Friend WithEvents SecondsToCheckInLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteConnectionGrpSub3 As System.Windows.Forms.GroupBox
    Friend WithEvents RoamingUserLbl As System.Windows.Forms.Label
    Friend WithEvents WanChkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents RemoteConnectionGrpSub2 As System.Windows.Forms.GroupBox
    Friend WithEvents ReloadClientSettingsChk As System.Windows.Forms.CheckBox
    Friend WithEvents Seconds4Lbl As System.Windows.Forms.Label
    Friend WithEvents ReloadSettingsIntervalData As System.Windows.Forms.TextBox
    Friend WithEvents ReloadClientSettingsLbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents DirectoryGrpBox As System.Windows.Forms.GroupBox
    Friend WithEvents DirectoryData As System.Windows.Forms.Label
    Friend WithEvents DirectoryLbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LoggedInUsersLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LoggedInUsersData3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UserUsingSoftwareLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UserUsingSoftwareData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents JunkSpaceFillLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SendStuffGrp As System.Windows.Forms.GroupBox
    Friend WithEvents AllowSendLogOffChk As System.Windows.Forms.CheckBox
    Friend WithEvents AllowSendShutdownChk As System.Windows.Forms.CheckBox
    Friend WithEvents AllowSendRestartChk As System.Windows.Forms.CheckBox
    Friend WithEvents SecurityStuffGrp2 As System.Windows.Forms.GroupBox
    Friend WithEvents EnableLockoutScrnChk As System.Windows.Forms.CheckBox
    Friend WithEvents SystrayChk As System.Windows.Forms.CheckBox
    Friend WithEvents SuspendHibGrp As System.Windows.Forms.GroupBox
    Friend WithEvents SuspendRemoveConnectionOptn2 As System.Windows.Forms.RadioButton
    Friend WithEvents SuspendRemoveConnectionOptn1 As System.Windows.Forms.RadioButton
    Friend WithEvents AfterClientAwakesEnforce As System.Windows.Forms.CheckBox
    Friend WithEvents BlankSpaceFiller2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComputerShownLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TotalComputersData As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RemoveSubServerBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlloweClearChk As System.Windows.Forms.CheckBox
    Friend WithEvents AllowSuspendChk As System.Windows.Forms.CheckBox
    Friend WithEvents CIVersion As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConnectByIP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CALCountTmr As System.Windows.Forms.Timer
    Friend WithEvents HardDiskPic As System.Windows.Forms.PictureBox
    Friend WithEvents ReActivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeedyUserBtnChk As System.Windows.Forms.ToolStripButton
    Friend WithEvents SpeedyGroupBtnChk As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents ExportComputerInfoBtn As System.Windows.Forms.Button
    Friend WithEvents LoadComputerInfoBtn2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents OverCALsPic As System.Windows.Forms.PictureBox
    Friend WithEvents GroupRestrictionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmptySpace99 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupControlLevelLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AlphabetizeGroupsBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlphabetizeUsersBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchGroupsBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchUsersBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents UserSearchTxt As System.Windows.Forms.TextBox
    Friend WithEvents UserFinallySearchBtn As System.Windows.Forms.Button
    Friend WithEvents UserSearchLbl As System.Windows.Forms.Label
    Friend WithEvents GroupFinallySearchBtn As System.Windows.Forms.Button
    Friend WithEvents GroupSearchTxt As System.Windows.Forms.TextBox
End Class
