' Main window of an admin tool that sets policies for domain groups and users and shows their
' computers and logs. Form1_Load restores the control state that Form1_FormClosing saved under
' Settings/OnExit, builds the list view columns, and reads domain, language and licence data. It
' fills the group list last and then sets FinishedLoading, which stops several handlers from
' reloading lists while the form is still loading. Selecting groups or users hands the selection
' to FileFolderInOut.ClickUserList, and Save passes whichever list is marked as the save target to
' GeneralSystem.SaveSettingsForSelected. Counts and log actions use the MySQL table computerinfo
' when CheckIfDB is True, and otherwise count .lgn files under the domain's share folder.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.DirectoryServices
Imports Microsoft.Win32
Imports MySql.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Shared scratch header: Form1_Load uses it to create one column per list, then reuses it as
    ''' the loop variable that resizes every column.
    ''' </summary>
    Public columnheader As ColumnHeader
    ''' <summary>
    ''' Stays False until the very last step of Form1_Load. Until then, filter changes do not reload
    ''' lists, the refresh timer does nothing, and a domain change does not clear the user and
    ''' computer lists.
    ''' </summary>
    Public FinishedLoading As Boolean
    Public ClientPassword As String
    'Database settings found by CheckIfDB, read by MySQL.LoadDBSettings
    Public dbGlobalIsSet, dbDomainIsSet, dbSubServerIsSet, dbFileshareIsSet As Boolean
    Public dbServer, dbName, dbUser, dbPass, dbType As String
    'English texts until ChangeLanguage replaces them
    Public langDisabled As String = "Disabled"
    Public langNotSet As String = "Not Set"
    Public langNoneSelected As String = "None Selected"
    Public langNotCurrentlySet As String = "Not Currently Set"
    Public langShowAll As String = "Show All"
    Public langShowOnlyEnabled As String = "Show Only Enabled"
    Public langShowOnlyDisabled As String = "Show Only Disabled"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is only non-null when the designer created components that need
            ' disposing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base form is disposed even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Friend WithEvents SearchGroupsLbl As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ADAccessMethod As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ADAccessCmbo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CacheGroups As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DatabaseInfoLbl As System.Windows.Forms.Label
    Friend WithEvents NoOfLogs As System.Windows.Forms.Label
    Friend WithEvents LogEntriesData As System.Windows.Forms.Label
    Friend WithEvents DeleteAllLogFilesBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteSelectedLogFilesBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SyncRemoteCheckin As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PoolDBConnections As System.Windows.Forms.CheckBox

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' StarterForm is closed first, so it goes away even if one of the saves below throws.
        StarterForm.Close()

        ' Selected indexes are stored as text and may be -1 when nothing is selected. Booleans are
        ' stored as "True" or "False", which Form1_Load converts back implicitly.
        SaveSetting("Settings", "OnExit", "GroupsFilter", GroupsFilterCmbo.SelectedIndex)
        SaveSetting("Settings", "OnExit", "UsersFilter", UsersFilterCmbo.SelectedIndex)
        SaveSetting("Settings", "OnExit", "Domain", DomainsCombo.SelectedIndex)
        SaveSetting("Settings", "OnExit", "SubServer", SubServerCmbo.SelectedIndex)
        SaveSetting("Settings", "OnExit", "SpeedyGroup", SpeedyGroupBtnChk.Checked)
        SaveSetting("Settings", "OnExit", "SpeedyUser", SpeedyUserBtnChk.Checked)
        SaveSetting("Settings", "OnExit", "AlphabetizeGroups", AlphabetizeGroupsBtn.Checked)
        SaveSetting("Settings", "OnExit", "AlphabetizeUsers", AlphabetizeUsersBtn.Checked)
        SaveSetting("Settings", "OnExit", "UserFilterChecked", SearchUsersBtn.Checked)
        SaveSetting("Settings", "OnExit", "UserFilterText", UserSearchTxt.Text)
        SaveSetting("Settings", "OnExit", "GroupFilterChecked", SearchGroupsBtn.Checked)
        SaveSetting("Settings", "OnExit", "GroupFilterText", GroupSearchTxt.Text)
        ' The access method is saved as its text, not its index. Form1_Load maps only the exact
        ' texts WinNT and LDAP back to items.
        SaveSetting("Settings", "OnExit", "ADAccess", ADAccessCmbo.Text)
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty default means the value was never saved, so every restore below is guarded by a
        ' <> "" test.
        If GetSetting("Settings", "OnExit", "GroupFilterChecked", "") <> "" Then
            SearchGroupsBtn.Checked = GetSetting("Settings", "OnExit", "GroupFilterChecked", "")
            If SearchGroupsBtn.Checked = True Then
                ' Calls the click handler directly with a dummy sender and no event args, so the
                ' group search state matches a real click.
                SearchGroupsBtn_Click("", Nothing)
            End If
        End If
        If GetSetting("Settings", "OnExit", "GroupFilterText", "") <> "" Then
            GroupSearchTxt.Text = GetSetting("Settings", "OnExit", "GroupFilterText", "")
        End If
        If GetSetting("Settings", "OnExit", "AlphabetizeGroups", "") <> "" Then
            ' When no value has been saved, alphabetizing defaults to on. The A-to-Z image is
            ' applied only for a saved "True"; otherwise the designer image remains.
            AlphabetizeGroupsBtn.Checked = GetSetting("Settings", "OnExit", "AlphabetizeGroups", "")
            If GetSetting("Settings", "OnExit", "AlphabetizeGroups", "") = "True" Then
                AlphabetizeGroupsBtn.Image = My.Resources.Sort_A_to_Z
            End If
        Else
            AlphabetizeGroupsBtn.Checked = True
            AlphabetizeGroupsBtn.Image = My.Resources.Sort_A_to_Z
        End If
        If GetSetting("Settings", "OnExit", "AlphabetizeUsers", "") <> "" Then
            AlphabetizeUsersBtn.Checked = GetSetting("Settings", "OnExit", "AlphabetizeUsers", "")
            If GetSetting("Settings", "OnExit", "AlphabetizeUsers", "") = "True" Then
                AlphabetizeUsersBtn.Image = My.Resources.Sort_A_to_Z
            End If
        Else
            AlphabetizeUsersBtn.Checked = True
            AlphabetizeUsersBtn.Image = My.Resources.Sort_A_to_Z
        End If

        ' Called first to fill the db* fields. Its result is ignored here and asked for again
        ' later.
        CheckIfDB()

        ' The domain list must hold at least one entry at this point, because Items(0) is read a
        ' few lines below.
        RefreshDomainList()
        AddListOfLanguages()
        ' The expiry message shows only when the trial check fails and the copy reports "Trial".
        ' Loading continues in either case.
        If TrialVersionStillGood() = False Then
            If TrialOrRetail() = "Trial" Then
                MsgBox("Your trial version has expired!", vbExclamation, "Expired!")
            End If
        End If

        DomainsCombo.Text = DomainsCombo.Items(0)
        ' AndAlso keeps an empty setting out of the numeric comparison. For example, a saved "3"
        ' with three domains fails the test (3 < 3 is false), so the first domain stays selected.
        ' Setting SelectedIndex fires DomainsCombo_SelectedIndexChanged while FinishedLoading is
        ' still False.
        If GetSetting("Settings", "OnExit", "Domain", "") <> "" AndAlso GetSetting("Settings", "OnExit", "Domain", "") < DomainsCombo.Items.Count Then
            DomainsCombo.SelectedIndex = GetSetting("Settings", "OnExit", "Domain", "")
        End If

        GroupsLst.View = View.Details
        UserNameLst.View = View.Details
        ComputersLst.View = View.Details
        ComputerInfoLst.View = View.Details
        LogList.View = View.Details

        ' Each of these three lists gets a single column. Its header text is what the user sees.
        columnheader = New ColumnHeader()
        columnheader.Text = "Groups"
        GroupsLst.Columns.Add(columnheader)
        columnheader = New ColumnHeader()
        columnheader.Text = "Groups2"
        UserNameLst.Columns.Add(columnheader)
        columnheader = New ColumnHeader()
        columnheader.Text = "Groups3"
        ComputersLst.Columns.Add(columnheader)

        ' Each log column's Tag records the kind of value it holds: String, Time, Date or Numeric.
        LogList.Columns.Add("User", 150, HorizontalAlignment.Left)
        LogList.Columns.Item(0).Tag = ("String")

        LogList.Columns.Add("Computer")
        LogList.Columns.Item(1).Tag = ("String")

        LogList.Columns.Add("Domain")
        LogList.Columns.Item(2).Tag = ("String")

        LogList.Columns.Add("Time")
        LogList.Columns.Item(3).Tag = ("Time")

        LogList.Columns.Add("Date")
        LogList.Columns.Item(4).Tag = ("Date")

        LogList.Columns.Add("Login Code")
        LogList.Columns.Item(5).Tag = ("Numeric")

        LogList.Columns.Add("Type of Log")
        LogList.Columns.Item(6).Tag = ("String")

        LogList.Columns.Add("Policy Applied")
        LogList.Columns.Item(7).Tag = ("String")

        ' A width of -2 makes a WinForms column fit its header text. The lists are still empty
        ' here, so the header decides the width.
        For Each columnheader In GroupsLst.Columns
            columnheader.Width = -2
        Next

        For Each columnheader In UserNameLst.Columns
            columnheader.Width = -2
        Next

        For Each columnheader In ComputersLst.Columns
            columnheader.Width = -2
        Next

        ' No columns are added to ComputerInfoLst above, so this loop only resizes columns that
        ' already exist on it.
        For Each columnheader In ComputerInfoLst.Columns
            columnheader.Width = -2
        Next

        For Each columnheader In LogList.Columns
            columnheader.Width = -2
        Next

        ReadPassword()

        ' The first line of Language.ini names the language. ChangeLanguage runs before any lang*
        ' text is shown, so later uses such as langDisabled get the translated text.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
            Dim LanguageString As String = ReadLine(My.Application.Info.DirectoryPath & "\Language.ini", 1)
            ChangeLanguage(LanguageString)
        End If

        ' The first line of Ini\ServerShares\<domain>.dmn is the share root for file-based data.
        ' For example, domain CORP reads Ini\ServerShares\CORP.dmn.
        DirectoryData.Text = ReadLine(My.Application.Info.DirectoryPath & "\Ini\ServerShares\" & DomainsCombo.Text & ".dmn", 1)
        If CheckIfDB() = True Then
            ' Database mode counts computerinfo rows for the domain, with the name escaped for the
            ' SQL literal. File mode counts .lgn files in <share>\Data\ComputerInfo.
            LoggedInUsersData3.Text = MySQLCountRowsInQuery("SELECT * FROM computerinfo WHERE DomainName = '" & MySqlHelper.EscapeString(DomainsCombo.Text) & "'")
        Else
            LoggedInUsersData3.Text = CountFiles(DirectoryData.Text & "\Data\ComputerInfo", "*.lgn", False)
        End If
        ' Both filters start at their first entry and are then moved to the saved index, if one
        ' exists.
        GroupsFilterCmbo.Text = GroupsFilterCmbo.Items(0)
        UsersFilterCmbo.Text = UsersFilterCmbo.Items(0)
        If GetSetting("Settings", "OnExit", "GroupsFilter", "") <> "" Then
            GroupsFilterCmbo.SelectedIndex = GetSetting("Settings", "OnExit", "GroupsFilter", "")
        End If
        If GetSetting("Settings", "OnExit", "UsersFilter", "") <> "" Then
            UsersFilterCmbo.SelectedIndex = GetSetting("Settings", "OnExit", "UsersFilter", "")
        End If
        ' The marker written by CacheGroups_Click starts the groups filter at its cached entry.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini") Then
            GroupsFilterCmbo.SelectedIndex = 3
        End If

        UserNameOptn.Text = GetUserName("", "")
        UserUsingSoftwareData.Text = GetUserName("", "")
        LoadUserPreferences()

        AddListOfSounds()
        LoadEmailSettings()
        AddListOfSubServers()

        ' The default text is set before the sub-server is restored.
        ScheduledLogOffData.Text = langDisabled
        If GetSetting("Settings", "OnExit", "SubServer", "") <> "" AndAlso GetSetting("Settings", "OnExit", "SubServer", "") < SubServerCmbo.Items.Count Then
            ' The saved index refers to the sub-server list as it was at exit. One past the list
            ' just loaded (a sub-server gone since) leaves Default chosen.
            SubServerCmbo.SelectedIndex = GetSetting("Settings", "OnExit", "SubServer", "")
        End If

        'if there are no ad settings, make WinNT the default
        If GetSetting("Settings", "OnExit", "ADAccess", "") <> "" Then
            ' A saved value other than WinNT or LDAP leaves the combo as the designer set it. No
            ' saved value at all selects WinNT.
            If GetSetting("Settings", "OnExit", "ADAccess", "") = "WinNT" Then
                ADAccessCmbo.SelectedItem = ADAccessCmbo.Items(0)
            End If
            If GetSetting("Settings", "OnExit", "ADAccess", "") = "LDAP" Then
                ADAccessCmbo.SelectedItem = ADAccessCmbo.Items(1)
            End If
        Else
            ADAccessCmbo.SelectedItem = ADAccessCmbo.Items(0)
        End If

        If GetSetting("Settings", "OnExit", "SpeedyGroup", "") <> "" Then
            ' A restored checked state also swaps in the footsteps image, which marks Speedy mode
            ' as on.
            SpeedyGroupBtnChk.Checked = GetSetting("Settings", "OnExit", "SpeedyGroup", "")
            If SpeedyGroupBtnChk.Checked = True Then
                SpeedyGroupBtnChk.Image = My.Resources.Foot_Steps1
            End If
        End If
        If GetSetting("Settings", "OnExit", "SpeedyUser", "") <> "" Then
            SpeedyUserBtnChk.Checked = GetSetting("Settings", "OnExit", "SpeedyUser", "")
            If SpeedyUserBtnChk.Checked = True Then
                SpeedyUserBtnChk.Image = My.Resources.Foot_Steps1
            End If
        End If
        If GetSetting("Settings", "OnExit", "UserFilterChecked", "") <> "" Then
            SearchUsersBtn.Checked = GetSetting("Settings", "OnExit", "UserFilterChecked", "")
            If SearchUsersBtn.Checked = True Then
                SearchUsersBtn_Click("", Nothing)
            End If
        End If
        If GetSetting("Settings", "OnExit", "UserFilterText", "") <> "" Then
            UserSearchTxt.Text = GetSetting("Settings", "OnExit", "UserFilterText", "")
        End If

        ' The licensee label is filled only when the registry value is non-empty. The stored value
        ' is decrypted before display.
        If ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int9") <> "" Then
            LicensedToData1.Text = Decrypt(ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int9"), "afejluaefnaewfu")
        End If

        If ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int7") <> "" Then
            ' RegistrationKeyIsCorrect yields the allowed count. Anything above 9999 is shown as
            ' "Unlimited". For example, 25 shows "25" and 10000 shows "Unlimited".
            If RegistrationKeyIsCorrect(Decrypt(ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int7"), "apeowijfaaopeufha378")) > 9999 Then
                MaxAllowedData.Text = "Unlimited"
            Else
                MaxAllowedData.Text = RegistrationKeyIsCorrect(Decrypt(ReadRegistry(Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int7"), "apeowijfaaopeufha378"))
            End If
        End If

        ReActivationCodeWarning()
        CheckReActivationCode()

        ' Group restrictions are applied before the one group-list fill made during load. The
        ' filter combo changes above did not fill the list, because FinishedLoading was still
        ' False.
        EnforceGroupRestrictions()
        AddGroupsToListView()
        ' When Sort.ini exists, it overrides the restored alphabetize settings and forces
        ' ascending order on both lists.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\Sort.ini") Then
            GroupsLst.Sorting = SortOrder.Ascending
            UserNameLst.Sorting = SortOrder.Ascending
            AlphabetizeUsersBtn.Checked = True
            AlphabetizeUsersBtn.Image = My.Resources.Sort_A_to_Z
            AlphabetizeGroupsBtn.Checked = True
            AlphabetizeGroupsBtn.Image = My.Resources.Sort_A_to_Z
        End If

        If CheckIfDB() = True Then
            ' The log delete buttons are shown only in database mode. Otherwise they keep their
            ' designer visibility.
            DeleteSelectedLogFilesBtn.Visible = True
            DeleteAllLogFilesBtn.Visible = True
        End If
        ' From here on, filter, timer and domain handlers act normally.
        FinishedLoading = True
    End Sub
    Private Sub DomainsCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DomainsCombo.SelectedIndexChanged
        ' A domain change rebuilds the sub-server choices for that domain and resets the editor to
        ' its global defaults.
        Cursor = Cursors.WaitCursor

        If FinishedLoading = True Then
            ' Lists are cleared only after loading, so the change fired by the load-time domain
            ' restore leaves them alone.
            UserNameLst.Items.Clear()
            ComputersLst.Items.Clear()
        End If
        SubServerCmbo.Items.Clear()
        ' "Default" is always index 0. For example, files a.sub and b.sub give Default, a, b.
        SubServerCmbo.Items.Add("Default")
        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainsCombo.Text & "\") Then
            Dim SubServerList() As String = System.IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainsCombo.Text & "\", "*.sub")
            For Each sfile As String In SubServerList
                If sfile <> "" Then
                    sfile = System.IO.Path.GetFileName(sfile)
                    ' Strip removes the extension, so a.sub is listed as "a".
                    sfile = Strip(sfile, ".sub")
                    SubServerCmbo.Items.Add(sfile)
                End If
            Next
        End If
        ' Every domain change resets the sub-server to Default.
        SubServerCmbo.Text = SubServerCmbo.Items(0)
        ' SetGlobalDefaults runs after the sub-server list is rebuilt, so it works with Default as
        ' the chosen sub-server.
        SetGlobalDefaults()
        UserData.Text = langNoneSelected
        CurrentLoginsData.Text = langNotSet

        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Selecting groups lists their members (unless Speedy is on) and shows the group's policy.
    ''' </summary>
    Private Sub GroupsLst_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupsLst.MouseUp
        Me.Cursor = Cursors.WaitCursor
        ' The highlighted background and GroupWillBeSaved mark the group list as the target that
        ' SaveBtn_Click will use.
        GroupsGrp.BackgroundImage = My.Resources.ClickGroupBackground2
        UserNameGrp.BackgroundImage = Nothing
        GroupWillBeSaved.Checked = True
        ' The Save button mirrors the Save menu item's enabled state.
        SaveBtn.Enabled = SaveToolStripMenuItem.Enabled
        ' As in SelectAllGroupBtn, a lookup that fails for one group does not stop the others.
        On Error Resume Next
        UserNameLst.Items.Clear()
        ' With Speedy on, the user list is only cleared and not filled, which saves a directory
        ' lookup per selected group.
        If SpeedyGroupBtnChk.Checked = False Then
            For Each Group As ListViewItem In GroupsLst.SelectedItems
                GetGroupUsers(DomainsCombo.Text, Group.Text)
            Next
        End If
        ' Policy display runs only when at least one group is selected. False tells ClickUserList
        ' that the click came from the group list.
        If GroupsLst.SelectedItems.Count > 0 Then FileFolderInOut.ClickUserList(False)
        ' A user who belongs to two selected groups is added once per group, so duplicates are
        ' removed after all lookups finish.
        GeneralSystem.RemoveDuplicatesFromListBox(UserNameLst)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Selecting users shows the policy of the one selected and lists their computers.
    ''' </summary>
    Private Sub UserNameLst_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UserNameLst.MouseUp
        If UserNameLst.SelectedItems.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            ' True tells ClickUserList that the click came from the user list.
            FileFolderInOut.ClickUserList(True)
            SaveBtn.Enabled = SaveToolStripMenuItem.Enabled
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UserNameLst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameLst.Click
        ' Marks the user list as the target that SaveBtn_Click will use.
        UserNameGrp.BackgroundImage = My.Resources.ClickGroupBackground2
        GroupsGrp.BackgroundImage = Nothing
        UserWillBeSaved.Checked = True
    End Sub

    Private Sub UserNameLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameLst.SelectedIndexChanged
        ' The label resets only when the user list is the save target, so a selection cleared
        ' there does not overwrite group information.
        If UserNameLst.SelectedItems.Count = 0 And UserWillBeSaved.Checked = True Then UserData.Text = langNoneSelected
    End Sub

    Private Sub UserSelectAllBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserSelectAllBtn.Click
        UserNameLst.Focus()
        ' Keeps the selection highlighted even when focus later moves elsewhere.
        UserNameLst.HideSelection = False
        For Each User As ListViewItem In UserNameLst.Items
            User.Selected = True
        Next
        ' Runs the click and mouse-up handlers in order, as a real click would. MouseUp gets no
        ' event args, and it does not read them.
        UserNameLst_Click(sender, e)
        UserNameLst_MouseUp(sender, Nothing)
    End Sub

    Private Sub GroupsFilterCmbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupsFilterCmbo.SelectedIndexChanged
        If FinishedLoading = True Then AddGroupsToListView()
    End Sub

    Private Sub UsersFilterCmbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersFilterCmbo.SelectedIndexChanged
        ' Changing the users filter reloads the list through the same path as the refresh button.
        If FinishedLoading = True Then RefreshUserListBtn_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Saves the editor's policy for each selected user (or group) and marks it as set.
    ''' </summary>
    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click, SaveToolStripMenuItem.Click
        ' The group list is the default target. The user list is used only when UserWillBeSaved is
        ' checked.
        Dim Selected As ListView = GroupsLst
        If UserWillBeSaved.Checked = True Then Selected = UserNameLst
        Me.Cursor = Cursors.WaitCursor
        GeneralSystem.SaveSettingsForSelected(Selected)
        ' After saving, a single selection's file is read back so the editor shows what was
        ' stored.
        If Selected.SelectedItems.Count = 1 Then FileFolderInOut.ReadClientFile(Selected.SelectedItems(0).Text, UserWillBeSaved.Checked)
        Me.Cursor = Cursors.Default
    End Sub

#Region "Enable boxes"
    Private Sub EnableSoundChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableSoundChk.CheckedChanged
        ' Each sound checkbox enables or disables the controls that choose, test and locate its
        ' sound.
        For Each Item As Control In New Control() {EnableSoundCmbo, LoopChk, TestBtn, StopSoundBtn, OpenSoundFolderBtn}
            Item.Enabled = EnableSoundChk.Checked
        Next
    End Sub

    Private Sub TimeEnableSoundChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeEnableSoundChk.CheckedChanged
        For Each Item As Control In New Control() {TimeEnableSoundCmbo, TimeLoopChk, TimeTestBtn, TimeStopSoundBtn, TimeOpenSoundFolderBtn}
            Item.Enabled = TimeEnableSoundChk.Checked
        Next
    End Sub

    Private Sub SchEnableSoundChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchEnableSoundChk.CheckedChanged
        For Each Item As Control In New Control() {SchEnableSoundCmbo, SchLoopChk, SchTestBtn, SchStopSoundBtn, SchOpenSoundFolderBtn}
            Item.Enabled = SchEnableSoundChk.Checked
        Next
    End Sub

    Private Sub MessageEnableSoundChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageEnableSoundChk.CheckedChanged
        For Each Item As Control In New Control() {MessageEnableSoundCmbo, MessageLoopChk, MessageTestBtn, MessageStopSoundBtn, MessageOpenSoundFolderBtn}
            Item.Enabled = MessageEnableSoundChk.Checked
        Next
    End Sub

    Private Sub TimeRestrictionChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeRestrictionChk.CheckedChanged
        ' The unit options and the enforcement choice follow the time-restriction checkbox.
        For Each Item As Control In New Control() {TimeRestrictLbl, TimeRestrictionCmbo, SecondsOptn, MinutesOptn, HoursOptn, EnforcementLbl, TimeResEnforceCmbo}
            Item.Enabled = TimeRestrictionChk.Checked
        Next
    End Sub

    Private Sub ScheduleChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScheduleChk.CheckedChanged
        For Each Item As Control In New Control() {ScheduleLbl, ScheduleHrCmbo, ScheduleMinCmbo, ScheduleAmCmbo, SchSundayChk, SchMondayChk, SchTuesdayChk, _
                SchWednesdayChk, SchThursdayChk, SchFridayChk, SchSaturdayChk, ScheduleEnforcementTypeLbl, ScheduleEnforceCmbo}
            Item.Enabled = ScheduleChk.Checked
        Next
    End Sub

    Private Sub OtherCredentsOptn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtherCredentsOptn.CheckedChanged
        UserBoxData.Enabled = OtherCredentsOptn.Checked
    End Sub

    Private Sub UserBoxData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserBoxData.Click
        ' Clicking the credentials box selects its option, which also enables the box through
        ' OtherCredentsOptn_CheckedChanged.
        OtherCredentsOptn.Checked = True
    End Sub
#End Region

#Region "Sound preview"
    ''' <summary>
    ''' One player is shared, so Stop halts whatever it last started.
    ''' </summary>
    Private SoundTester As New System.Media.SoundPlayer

    Private Sub TestBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestBtn.Click
        Try
            ' If the chosen .wav file is missing, nothing plays and nothing is reported.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Sounds\" & EnableSoundCmbo.Text & ".wav") = True Then
                SoundTester.SoundLocation = My.Application.Info.DirectoryPath & "\Sounds\" & EnableSoundCmbo.Text & ".wav"
                ' Load runs synchronously, so playback starts with the file already read.
                SoundTester.Load()
                If LoopChk.Checked = True Then SoundTester.PlayLooping() Else SoundTester.Play()
            End If
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Sub

    Private Sub StopSoundBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopSoundBtn.Click
        SoundTester.Stop()
    End Sub

    Private Sub OpenSoundFolderBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSoundFolderBtn.Click
        GeneralSystem.OpenFolder(My.Application.Info.DirectoryPath & "\Sounds")
    End Sub
#End Region

    ''' <summary>
    ''' Every 90 seconds the count of logged-in computers is read again.
    ''' </summary>
    Private Sub RefreshDataTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDataTmr.Tick
        ' Ticks before loading finishes are ignored. Otherwise the count is taken the same way as
        ' in Form1_Load.
        If FinishedLoading = False Then Exit Sub
        If CheckIfDB() = True Then
            LoggedInUsersData3.Text = MySQLCountRowsInQuery("SELECT * FROM computerinfo WHERE DomainName = '" & MySqlHelper.EscapeString(DomainsCombo.Text) & "'")
        Else
            LoggedInUsersData3.Text = CountFiles(DirectoryData.Text & "\Data\ComputerInfo", "*.lgn", False)
        End If
    End Sub
    Private Sub GroupsLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupsLst.SelectedIndexChanged
    End Sub
End Class
