Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeUsersComputersOverviewLogins()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'RefreshUserListBtn
        '
        Me.RefreshUserListBtn.Name = "RefreshUserListBtn"
        Me.RefreshUserListBtn.Size = New System.Drawing.Size(22, 20)
        Me.RefreshUserListBtn.Text = "ToolStripButton5"
        Me.RefreshUserListBtn.ToolTipText = "Refresh"
        '
        'UserSelectAllBtn
        '
        Me.UserSelectAllBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserSelectAllBtn.Image = CType(resources.GetObject("UserSelectAllBtn.Image"), System.Drawing.Image)
        Me.UserSelectAllBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserSelectAllBtn.Name = "UserSelectAllBtn"
        Me.UserSelectAllBtn.Size = New System.Drawing.Size(22, 20)
        Me.UserSelectAllBtn.Text = "ToolStripButton6"
        Me.UserSelectAllBtn.ToolTipText = "Select All Users"
        '
        'DeselectAllUserBtn
        '
        Me.DeselectAllUserBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeselectAllUserBtn.Image = CType(resources.GetObject("DeselectAllUserBtn.Image"), System.Drawing.Image)
        Me.DeselectAllUserBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeselectAllUserBtn.Name = "DeselectAllUserBtn"
        Me.DeselectAllUserBtn.Size = New System.Drawing.Size(22, 20)
        Me.DeselectAllUserBtn.Text = "ToolStripButton7"
        Me.DeselectAllUserBtn.ToolTipText = "DeSelect All Users"
        '
        'AlphabetizeUsersBtn
        '
        Me.AlphabetizeUsersBtn.Checked = True
        Me.AlphabetizeUsersBtn.CheckOnClick = True
        Me.AlphabetizeUsersBtn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlphabetizeUsersBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AlphabetizeUsersBtn.Image = My.Resources.Resources.Sort_A_to_Z1
        Me.AlphabetizeUsersBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AlphabetizeUsersBtn.Name = "AlphabetizeUsersBtn"
        Me.AlphabetizeUsersBtn.Size = New System.Drawing.Size(22, 20)
        Me.AlphabetizeUsersBtn.Text = "Sort"
        '
        'SpeedyUserBtnChk
        '
        Me.SpeedyUserBtnChk.CheckOnClick = True
        Me.SpeedyUserBtnChk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SpeedyUserBtnChk.Image = CType(resources.GetObject("SpeedyUserBtnChk.Image"), System.Drawing.Image)
        Me.SpeedyUserBtnChk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SpeedyUserBtnChk.Name = "SpeedyUserBtnChk"
        Me.SpeedyUserBtnChk.Size = New System.Drawing.Size(22, 20)
        Me.SpeedyUserBtnChk.Text = "Speedy use option while clicking users"
        '
        'SearchUsersBtn
        '
        Me.SearchUsersBtn.CheckOnClick = True
        Me.SearchUsersBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SearchUsersBtn.Image = My.Resources.Resources.Symbol_Search
        Me.SearchUsersBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SearchUsersBtn.Name = "SearchUsersBtn"
        Me.SearchUsersBtn.Size = New System.Drawing.Size(22, 20)
        Me.SearchUsersBtn.Text = "Search"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.Network_Harddisk
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(22, 20)
        Me.ToolStripButton3.Text = "Cache"
        Me.ToolStripButton3.ToolTipText = "Save cache of users for the selected group"
        '
        'UserNameLst
        '
        Me.UserNameLst.BackgroundImage = CType(resources.GetObject("UserNameLst.BackgroundImage"), System.Drawing.Image)
        Me.UserNameLst.ContextMenuStrip = Me.UserRightClickMenu
        Me.UserNameLst.GridLines = True
        Me.UserNameLst.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.UserNameLst.HideSelection = False
        Me.UserNameLst.Location = New System.Drawing.Point(32, 18)
        Me.UserNameLst.Name = "UserNameLst"
        Me.UserNameLst.Size = New System.Drawing.Size(235, 190)
        Me.UserNameLst.SmallImageList = Me.UserImages
        Me.UserNameLst.TabIndex = 2
        Me.UserNameLst.UseCompatibleStateImageBehavior = False
        '
        'UserRightClickMenu
        '
        Me.UserRightClickMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyUserSettings, Me.PasteUserSettings, Me.ToolStripSeparator4, Me.RemoveUserSettings})
        Me.UserRightClickMenu.Name = "UserRightClickMenu"
        Me.UserRightClickMenu.Size = New System.Drawing.Size(211, 76)
        '
        'CopyUserSettings
        '
        Me.CopyUserSettings.Image = CType(resources.GetObject("CopyUserSettings.Image"), System.Drawing.Image)
        Me.CopyUserSettings.Name = "CopyUserSettings"
        Me.CopyUserSettings.Size = New System.Drawing.Size(210, 22)
        Me.CopyUserSettings.Text = "&Copy Selected User Settings"
        '
        'PasteUserSettings
        '
        Me.PasteUserSettings.Image = CType(resources.GetObject("PasteUserSettings.Image"), System.Drawing.Image)
        Me.PasteUserSettings.Name = "PasteUserSettings"
        Me.PasteUserSettings.Size = New System.Drawing.Size(210, 22)
        Me.PasteUserSettings.Text = "&Paste User Settings"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'RemoveUserSettings
        '
        Me.RemoveUserSettings.Image = CType(resources.GetObject("RemoveUserSettings.Image"), System.Drawing.Image)
        Me.RemoveUserSettings.Name = "RemoveUserSettings"
        Me.RemoveUserSettings.Size = New System.Drawing.Size(210, 22)
        Me.RemoveUserSettings.Text = "&Remove Settings"
        '
        'UserImages
        '
        Me.UserImages.ImageStream = CType(resources.GetObject("UserImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UserImages.TransparentColor = System.Drawing.Color.Transparent
        Me.UserImages.Images.SetKeyName(0, "User Home Male13x13.png")
        Me.UserImages.Images.SetKeyName(1, "User Home Male13x13 Disabled.png")
        Me.UserImages.Images.SetKeyName(2, "User.gif")
        Me.UserImages.Images.SetKeyName(3, "UserDisabled.gif")
        Me.UserImages.Images.SetKeyName(4, "Harddisk.png")
        '
        'UserFinallySearchBtn
        '
        Me.UserFinallySearchBtn.Image = My.Resources.Resources.Symbol_Search
        Me.UserFinallySearchBtn.Location = New System.Drawing.Point(237, 189)
        Me.UserFinallySearchBtn.Name = "UserFinallySearchBtn"
        Me.UserFinallySearchBtn.Size = New System.Drawing.Size(30, 24)
        Me.UserFinallySearchBtn.TabIndex = 18
        Me.UserFinallySearchBtn.UseVisualStyleBackColor = True
        Me.UserFinallySearchBtn.Visible = False
        '
        'UserSearchTxt
        '
        Me.UserSearchTxt.Location = New System.Drawing.Point(106, 192)
        Me.UserSearchTxt.Name = "UserSearchTxt"
        Me.UserSearchTxt.Size = New System.Drawing.Size(131, 20)
        Me.UserSearchTxt.TabIndex = 17
        Me.UserSearchTxt.Visible = False
        '
        'UserSearchLbl
        '
        Me.UserSearchLbl.AutoSize = True
        Me.UserSearchLbl.Location = New System.Drawing.Point(29, 195)
        Me.UserSearchLbl.Name = "UserSearchLbl"
        Me.UserSearchLbl.Size = New System.Drawing.Size(71, 13)
        Me.UserSearchLbl.TabIndex = 19
        Me.UserSearchLbl.Text = "Search/Filter:"
        Me.UserSearchLbl.Visible = False
        '
        'ComputersGrp
        '
        Me.ComputersGrp.BackColor = System.Drawing.Color.Transparent
        Me.ComputersGrp.Controls.Add(Me.ToolStrip4)
        Me.ComputersGrp.Controls.Add(Me.ToolStrip1)
        Me.ComputersGrp.Controls.Add(Me.ComputersLst)
        Me.ComputersGrp.Location = New System.Drawing.Point(577, 53)
        Me.ComputersGrp.Name = "ComputersGrp"
        Me.ComputersGrp.Size = New System.Drawing.Size(296, 241)
        Me.ComputersGrp.TabIndex = 5
        Me.ComputersGrp.TabStop = False
        Me.ComputersGrp.Text = "Logged-In Computers"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ToolStrip4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoteLogoutBtn, Me.RemoteRestartBtn, Me.RemoteShutdownBtn, Me.RemoteUnloadBtn})
        Me.ToolStrip4.Location = New System.Drawing.Point(34, 213)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(261, 25)
        Me.ToolStrip4.TabIndex = 16
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'RemoteLogoutBtn
        '
        Me.RemoteLogoutBtn.Image = CType(resources.GetObject("RemoteLogoutBtn.Image"), System.Drawing.Image)
        Me.RemoteLogoutBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoteLogoutBtn.Name = "RemoteLogoutBtn"
        Me.RemoteLogoutBtn.Size = New System.Drawing.Size(60, 22)
        Me.RemoteLogoutBtn.Text = "&Logout"
        Me.RemoteLogoutBtn.ToolTipText = "Remote Logout"
        '
        'RemoteRestartBtn
        '
        Me.RemoteRestartBtn.Image = CType(resources.GetObject("RemoteRestartBtn.Image"), System.Drawing.Image)
        Me.RemoteRestartBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoteRestartBtn.Name = "RemoteRestartBtn"
        Me.RemoteRestartBtn.Size = New System.Drawing.Size(63, 22)
        Me.RemoteRestartBtn.Text = "&Restart"
        Me.RemoteRestartBtn.ToolTipText = "Remote Restart"
        '
        'RemoteShutdownBtn
        '
        Me.RemoteShutdownBtn.Image = CType(resources.GetObject("RemoteShutdownBtn.Image"), System.Drawing.Image)
        Me.RemoteShutdownBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoteShutdownBtn.Name = "RemoteShutdownBtn"
        Me.RemoteShutdownBtn.Size = New System.Drawing.Size(75, 22)
        Me.RemoteShutdownBtn.Text = "&Shutdown"
        Me.RemoteShutdownBtn.ToolTipText = "Remote Shutdown"
        '
        'RemoteUnloadBtn
        '
        Me.RemoteUnloadBtn.Image = CType(resources.GetObject("RemoteUnloadBtn.Image"), System.Drawing.Image)
        Me.RemoteUnloadBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoteUnloadBtn.Name = "RemoteUnloadBtn"
        Me.RemoteUnloadBtn.Size = New System.Drawing.Size(60, 22)
        Me.RemoteUnloadBtn.Text = "Unload"
        Me.RemoteUnloadBtn.ToolTipText = "Remote Unload Client Service"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveComputerConnectionBtn, Me.RefreshComputerList, Me.SelectAllComputersBtn, Me.DeSelectAllComputersBtn, Me.RemoteConnectBtn})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 16)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(24, 117)
        Me.ToolStrip1.TabIndex = 15
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'RemoveComputerConnectionBtn
        '
        Me.RemoveComputerConnectionBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoveComputerConnectionBtn.Image = CType(resources.GetObject("RemoveComputerConnectionBtn.Image"), System.Drawing.Image)
        Me.RemoveComputerConnectionBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoveComputerConnectionBtn.Name = "RemoveComputerConnectionBtn"
        Me.RemoveComputerConnectionBtn.Size = New System.Drawing.Size(22, 20)
        Me.RemoveComputerConnectionBtn.Text = "ToolStripButton4"
        Me.RemoveComputerConnectionBtn.ToolTipText = "Clear Computer Connection"
        '
        'RefreshComputerList
        '
        Me.RefreshComputerList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshComputerList.Image = CType(resources.GetObject("RefreshComputerList.Image"), System.Drawing.Image)
        Me.RefreshComputerList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshComputerList.Name = "RefreshComputerList"
        Me.RefreshComputerList.Size = New System.Drawing.Size(22, 20)
        Me.RefreshComputerList.Text = "ToolStripButton5"
        Me.RefreshComputerList.ToolTipText = "Refresh List"
        '
        'SelectAllComputersBtn
        '
        Me.SelectAllComputersBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SelectAllComputersBtn.Image = CType(resources.GetObject("SelectAllComputersBtn.Image"), System.Drawing.Image)
        Me.SelectAllComputersBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SelectAllComputersBtn.Name = "SelectAllComputersBtn"
        Me.SelectAllComputersBtn.Size = New System.Drawing.Size(22, 20)
        Me.SelectAllComputersBtn.Text = "ToolStripButton6"
        Me.SelectAllComputersBtn.ToolTipText = "Select All Computers"
        '
        'DeSelectAllComputersBtn
        '
        Me.DeSelectAllComputersBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeSelectAllComputersBtn.Image = CType(resources.GetObject("DeSelectAllComputersBtn.Image"), System.Drawing.Image)
        Me.DeSelectAllComputersBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeSelectAllComputersBtn.Name = "DeSelectAllComputersBtn"
        Me.DeSelectAllComputersBtn.Size = New System.Drawing.Size(22, 20)
        Me.DeSelectAllComputersBtn.Text = "ToolStripButton7"
        Me.DeSelectAllComputersBtn.ToolTipText = "DeSelect All Computers"
        '
        'RemoteConnectBtn
        '
        Me.RemoteConnectBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RemoteConnectBtn.Image = CType(resources.GetObject("RemoteConnectBtn.Image"), System.Drawing.Image)
        Me.RemoteConnectBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RemoteConnectBtn.Name = "RemoteConnectBtn"
        Me.RemoteConnectBtn.Size = New System.Drawing.Size(22, 20)
        Me.RemoteConnectBtn.Text = "Remote Connect"
        '
        'ComputersLst
        '
        Me.ComputersLst.BackgroundImage = CType(resources.GetObject("ComputersLst.BackgroundImage"), System.Drawing.Image)
        Me.ComputersLst.ContextMenuStrip = Me.RightClickLoggedInComputers
        Me.ComputersLst.GridLines = True
        Me.ComputersLst.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ComputersLst.HideSelection = False
        Me.ComputersLst.Location = New System.Drawing.Point(30, 16)
        Me.ComputersLst.Name = "ComputersLst"
        Me.ComputersLst.Size = New System.Drawing.Size(260, 192)
        Me.ComputersLst.SmallImageList = Me.ComputerImages
        Me.ComputersLst.TabIndex = 4
        Me.ComputersLst.UseCompatibleStateImageBehavior = False
        '
        'RightClickLoggedInComputers
        '
        Me.RightClickLoggedInComputers.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveComputerConnectionToolStripMenuItem1})
        Me.RightClickLoggedInComputers.Name = "RightClickLoggedInComputers"
        Me.RightClickLoggedInComputers.Size = New System.Drawing.Size(221, 26)
        '
        'RemoveComputerConnectionToolStripMenuItem1
        '
        Me.RemoveComputerConnectionToolStripMenuItem1.Image = CType(resources.GetObject("RemoveComputerConnectionToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RemoveComputerConnectionToolStripMenuItem1.Name = "RemoveComputerConnectionToolStripMenuItem1"
        Me.RemoveComputerConnectionToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.RemoveComputerConnectionToolStripMenuItem1.Text = "Remove Computer Connection"
        '
        'ComputerImages
        '
        Me.ComputerImages.ImageStream = CType(resources.GetObject("ComputerImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ComputerImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ComputerImages.Images.SetKeyName(0, "Display 2.png")
        Me.ComputerImages.Images.SetKeyName(1, "Computer.gif")
        Me.ComputerImages.Images.SetKeyName(2, "ComputerDisconnected.gif")
        '
        'RemoteTab
        '
        Me.RemoteTab.Controls.Add(Me.TabPage1)
        Me.RemoteTab.Controls.Add(Me.TabPage2)
        Me.RemoteTab.Controls.Add(Me.TabPage3)
        Me.RemoteTab.Controls.Add(Me.TabPage4)
        Me.RemoteTab.Controls.Add(Me.TabPage5)
        Me.RemoteTab.Controls.Add(Me.TabPage6)
        Me.RemoteTab.Controls.Add(Me.TabPage7)
        Me.RemoteTab.Controls.Add(Me.ComputerInfoTab)
        Me.RemoteTab.Controls.Add(Me.TabPage8)
        Me.RemoteTab.ImageList = Me.TabImages
        Me.RemoteTab.Location = New System.Drawing.Point(13, 300)
        Me.RemoteTab.Name = "RemoteTab"
        Me.RemoteTab.SelectedIndex = 0
        Me.RemoteTab.Size = New System.Drawing.Size(860, 288)
        Me.RemoteTab.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SummaryGrp1)
        Me.TabPage1.Controls.Add(Me.LicensingGrp)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(852, 261)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Overview"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SummaryGrp1
        '
        Me.SummaryGrp1.Controls.Add(Me.PictureBox15)
        Me.SummaryGrp1.Controls.Add(Me.DirectoryGrpBox)
        Me.SummaryGrp1.Controls.Add(Me.GroupWillBeSaved)
        Me.SummaryGrp1.Controls.Add(Me.UserWillBeSaved)
        Me.SummaryGrp1.Controls.Add(Me.UserData)
        Me.SummaryGrp1.Controls.Add(Me.LoginsAllowedData)
        Me.SummaryGrp1.Controls.Add(Me.CurrentLoginsData)
        Me.SummaryGrp1.Controls.Add(Me.SoundData)
        Me.SummaryGrp1.Controls.Add(Me.ScheduledLogOffData)
        Me.SummaryGrp1.Controls.Add(Me.TimeRestrictionData)
        Me.SummaryGrp1.Controls.Add(Me.SecondsData)
        Me.SummaryGrp1.Controls.Add(Me.ActionData)
        Me.SummaryGrp1.Controls.Add(Me.SubData)
        Me.SummaryGrp1.Controls.Add(Me.CurrentLoginsLbl)
        Me.SummaryGrp1.Controls.Add(Me.ActionLbl)
        Me.SummaryGrp1.Controls.Add(Me.SecondsLbl)
        Me.SummaryGrp1.Controls.Add(Me.TimeRestrictionLbl)
        Me.SummaryGrp1.Controls.Add(Me.ScheduledLogOffLbl)
        Me.SummaryGrp1.Controls.Add(Me.SoundLbl)
        Me.SummaryGrp1.Controls.Add(Me.LoginsAllowedLbl)
        Me.SummaryGrp1.Controls.Add(Me.UserLbl)
        Me.SummaryGrp1.Controls.Add(Me.SubLbl)
        Me.SummaryGrp1.Location = New System.Drawing.Point(14, 6)
        Me.SummaryGrp1.Name = "SummaryGrp1"
        Me.SummaryGrp1.Size = New System.Drawing.Size(465, 249)
        Me.SummaryGrp1.TabIndex = 2
        Me.SummaryGrp1.TabStop = False
        Me.SummaryGrp1.Text = "Summary"
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(406, 19)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(47, 58)
        Me.PictureBox15.TabIndex = 24
        Me.PictureBox15.TabStop = False
        '
        'DirectoryGrpBox
        '
        Me.DirectoryGrpBox.Controls.Add(Me.PictureBox12)
        Me.DirectoryGrpBox.Controls.Add(Me.DatabaseInfoLbl)
        Me.DirectoryGrpBox.Controls.Add(Me.DirectoryData)
        Me.DirectoryGrpBox.Controls.Add(Me.DirectoryLbl)
        Me.DirectoryGrpBox.Location = New System.Drawing.Point(9, 153)
        Me.DirectoryGrpBox.Name = "DirectoryGrpBox"
        Me.DirectoryGrpBox.Size = New System.Drawing.Size(450, 46)
        Me.DirectoryGrpBox.TabIndex = 23
        Me.DirectoryGrpBox.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.Folder
        Me.PictureBox12.Location = New System.Drawing.Point(10, 9)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(71, 34)
        Me.PictureBox12.TabIndex = 19
        Me.PictureBox12.TabStop = False
        '
        'DatabaseInfoLbl
        '
        Me.DatabaseInfoLbl.Location = New System.Drawing.Point(36, 27)
        Me.DatabaseInfoLbl.Name = "DatabaseInfoLbl"
        Me.DatabaseInfoLbl.Size = New System.Drawing.Size(408, 23)
        Me.DatabaseInfoLbl.TabIndex = 20
        Me.DatabaseInfoLbl.Text = "DB"
        Me.DatabaseInfoLbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.DatabaseInfoLbl.Visible = False
        '
        'DirectoryData
        '
        Me.DirectoryData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectoryData.Location = New System.Drawing.Point(54, 24)
        Me.DirectoryData.Name = "DirectoryData"
        Me.DirectoryData.Size = New System.Drawing.Size(390, 19)
        Me.DirectoryData.TabIndex = 18
        Me.DirectoryData.Text = "Not Set"
        Me.DirectoryData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DirectoryLbl
        '
        Me.DirectoryLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DirectoryLbl.Location = New System.Drawing.Point(145, 9)
        Me.DirectoryLbl.Name = "DirectoryLbl"
        Me.DirectoryLbl.Size = New System.Drawing.Size(195, 15)
        Me.DirectoryLbl.TabIndex = 17
        Me.DirectoryLbl.Text = "Directory"
        Me.DirectoryLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupWillBeSaved
        '
        Me.GroupWillBeSaved.AutoSize = True
        Me.GroupWillBeSaved.Enabled = False
        Me.GroupWillBeSaved.Location = New System.Drawing.Point(19, 224)
        Me.GroupWillBeSaved.Name = "GroupWillBeSaved"
        Me.GroupWillBeSaved.Size = New System.Drawing.Size(238, 17)
        Me.GroupWillBeSaved.TabIndex = 22
        Me.GroupWillBeSaved.TabStop = True
        Me.GroupWillBeSaved.Text = "Settings will be saved for the selected groups"
        Me.GroupWillBeSaved.UseVisualStyleBackColor = True
        '
        'UserWillBeSaved
        '
        Me.UserWillBeSaved.AutoSize = True
        Me.UserWillBeSaved.Enabled = False
        Me.UserWillBeSaved.Location = New System.Drawing.Point(19, 204)
        Me.UserWillBeSaved.Name = "UserWillBeSaved"
        Me.UserWillBeSaved.Size = New System.Drawing.Size(231, 17)
        Me.UserWillBeSaved.TabIndex = 21
        Me.UserWillBeSaved.TabStop = True
        Me.UserWillBeSaved.Text = "Settings will be saved for the selected users"
        Me.UserWillBeSaved.UseVisualStyleBackColor = True
        '
        'UserData
        '
        Me.UserData.AutoSize = True
        Me.UserData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserData.Location = New System.Drawing.Point(154, 31)
        Me.UserData.Name = "UserData"
        Me.UserData.Size = New System.Drawing.Size(88, 15)
        Me.UserData.TabIndex = 19
        Me.UserData.Text = "None Selected"
        '
        'LoginsAllowedData
        '
        Me.LoginsAllowedData.AutoSize = True
        Me.LoginsAllowedData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginsAllowedData.Location = New System.Drawing.Point(154, 46)
        Me.LoginsAllowedData.Name = "LoginsAllowedData"
        Me.LoginsAllowedData.Size = New System.Drawing.Size(47, 15)
        Me.LoginsAllowedData.TabIndex = 18
        Me.LoginsAllowedData.Text = "Not Set"
        '
        'CurrentLoginsData
        '
        Me.CurrentLoginsData.AutoSize = True
        Me.CurrentLoginsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentLoginsData.Location = New System.Drawing.Point(154, 61)
        Me.CurrentLoginsData.Name = "CurrentLoginsData"
        Me.CurrentLoginsData.Size = New System.Drawing.Size(47, 15)
        Me.CurrentLoginsData.TabIndex = 17
        Me.CurrentLoginsData.Text = "Not Set"
        '
        'SoundData
        '
        Me.SoundData.AutoSize = True
        Me.SoundData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundData.Location = New System.Drawing.Point(154, 136)
        Me.SoundData.Name = "SoundData"
        Me.SoundData.Size = New System.Drawing.Size(47, 15)
        Me.SoundData.TabIndex = 15
        Me.SoundData.Text = "Not Set"
        '
        'ScheduledLogOffData
        '
        Me.ScheduledLogOffData.AutoSize = True
        Me.ScheduledLogOffData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduledLogOffData.Location = New System.Drawing.Point(154, 121)
        Me.ScheduledLogOffData.Name = "ScheduledLogOffData"
        Me.ScheduledLogOffData.Size = New System.Drawing.Size(47, 15)
        Me.ScheduledLogOffData.TabIndex = 14
        Me.ScheduledLogOffData.Text = "Not Set"
        '
        'TimeRestrictionData
        '
        Me.TimeRestrictionData.AutoSize = True
        Me.TimeRestrictionData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeRestrictionData.Location = New System.Drawing.Point(154, 106)
        Me.TimeRestrictionData.Name = "TimeRestrictionData"
        Me.TimeRestrictionData.Size = New System.Drawing.Size(47, 15)
        Me.TimeRestrictionData.TabIndex = 13
        Me.TimeRestrictionData.Text = "Not Set"
        '
        'SecondsData
        '
        Me.SecondsData.AutoSize = True
        Me.SecondsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondsData.Location = New System.Drawing.Point(154, 91)
        Me.SecondsData.Name = "SecondsData"
        Me.SecondsData.Size = New System.Drawing.Size(47, 15)
        Me.SecondsData.TabIndex = 12
        Me.SecondsData.Text = "Not Set"
        '
        'ActionData
        '
        Me.ActionData.AutoSize = True
        Me.ActionData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionData.Location = New System.Drawing.Point(154, 76)
        Me.ActionData.Name = "ActionData"
        Me.ActionData.Size = New System.Drawing.Size(47, 15)
        Me.ActionData.TabIndex = 11
        Me.ActionData.Text = "Not Set"
        '
        'SubData
        '
        Me.SubData.AutoSize = True
        Me.SubData.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SubData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubData.ForeColor = System.Drawing.Color.Blue
        Me.SubData.Location = New System.Drawing.Point(154, 16)
        Me.SubData.Name = "SubData"
        Me.SubData.Size = New System.Drawing.Size(53, 15)
        Me.SubData.TabIndex = 10
        Me.SubData.Text = "Default"
        '
        'CurrentLoginsLbl
        '
        Me.CurrentLoginsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentLoginsLbl.Location = New System.Drawing.Point(30, 61)
        Me.CurrentLoginsLbl.Name = "CurrentLoginsLbl"
        Me.CurrentLoginsLbl.Size = New System.Drawing.Size(118, 15)
        Me.CurrentLoginsLbl.TabIndex = 9
        Me.CurrentLoginsLbl.Text = "Current Logins:"
        Me.CurrentLoginsLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ActionLbl
        '
        Me.ActionLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionLbl.Location = New System.Drawing.Point(30, 76)
        Me.ActionLbl.Name = "ActionLbl"
        Me.ActionLbl.Size = New System.Drawing.Size(118, 15)
        Me.ActionLbl.TabIndex = 8
        Me.ActionLbl.Text = "Action:"
        Me.ActionLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SecondsLbl
        '
        Me.SecondsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondsLbl.Location = New System.Drawing.Point(30, 91)
        Me.SecondsLbl.Name = "SecondsLbl"
        Me.SecondsLbl.Size = New System.Drawing.Size(118, 15)
        Me.SecondsLbl.TabIndex = 7
        Me.SecondsLbl.Text = "Seconds:"
        Me.SecondsLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TimeRestrictionLbl
        '
        Me.TimeRestrictionLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeRestrictionLbl.Location = New System.Drawing.Point(30, 106)
        Me.TimeRestrictionLbl.Name = "TimeRestrictionLbl"
        Me.TimeRestrictionLbl.Size = New System.Drawing.Size(118, 15)
        Me.TimeRestrictionLbl.TabIndex = 6
        Me.TimeRestrictionLbl.Text = "Time Restriction:"
        Me.TimeRestrictionLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ScheduledLogOffLbl
        '
        Me.ScheduledLogOffLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduledLogOffLbl.Location = New System.Drawing.Point(30, 121)
        Me.ScheduledLogOffLbl.Name = "ScheduledLogOffLbl"
        Me.ScheduledLogOffLbl.Size = New System.Drawing.Size(118, 15)
        Me.ScheduledLogOffLbl.TabIndex = 5
        Me.ScheduledLogOffLbl.Text = "Scheduled LogOff:"
        Me.ScheduledLogOffLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SoundLbl
        '
        Me.SoundLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoundLbl.Location = New System.Drawing.Point(30, 136)
        Me.SoundLbl.Name = "SoundLbl"
        Me.SoundLbl.Size = New System.Drawing.Size(118, 15)
        Me.SoundLbl.TabIndex = 4
        Me.SoundLbl.Text = "Sound:"
        Me.SoundLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LoginsAllowedLbl
        '
        Me.LoginsAllowedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoginsAllowedLbl.Location = New System.Drawing.Point(30, 46)
        Me.LoginsAllowedLbl.Name = "LoginsAllowedLbl"
        Me.LoginsAllowedLbl.Size = New System.Drawing.Size(118, 15)
        Me.LoginsAllowedLbl.TabIndex = 2
        Me.LoginsAllowedLbl.Text = "Logins Allowed:"
        Me.LoginsAllowedLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'UserLbl
        '
        Me.UserLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserLbl.Location = New System.Drawing.Point(30, 31)
        Me.UserLbl.Name = "UserLbl"
        Me.UserLbl.Size = New System.Drawing.Size(118, 15)
        Me.UserLbl.TabIndex = 1
        Me.UserLbl.Text = "User:"
        Me.UserLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SubLbl
        '
        Me.SubLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SubLbl.Location = New System.Drawing.Point(30, 16)
        Me.SubLbl.Name = "SubLbl"
        Me.SubLbl.Size = New System.Drawing.Size(118, 15)
        Me.SubLbl.TabIndex = 0
        Me.SubLbl.Text = "Sub:"
        Me.SubLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LicensingGrp
        '
        Me.LicensingGrp.Controls.Add(Me.PictureBox14)
        Me.LicensingGrp.Controls.Add(Me.RemoveCALBtn)
        Me.LicensingGrp.Controls.Add(Me.AddCALBtn)
        Me.LicensingGrp.Controls.Add(Me.ProgressLbl)
        Me.LicensingGrp.Controls.Add(Me.LicenseInfoProgress)
        Me.LicensingGrp.Controls.Add(Me.RefreshLicenseBtn)
        Me.LicensingGrp.Controls.Add(Me.MaxAllowedData)
        Me.LicensingGrp.Controls.Add(Me.NumberOfClientsData)
        Me.LicensingGrp.Controls.Add(Me.LicensedToData1)
        Me.LicensingGrp.Controls.Add(Me.MaxAllowedLbl)
        Me.LicensingGrp.Controls.Add(Me.NumberOfClientsLbl)
        Me.LicensingGrp.Controls.Add(Me.LicensedToLbl)
        Me.LicensingGrp.Controls.Add(Me.HardDiskPic)
        Me.LicensingGrp.Controls.Add(Me.OverCALsPic)
        Me.LicensingGrp.Location = New System.Drawing.Point(485, 6)
        Me.LicensingGrp.Name = "LicensingGrp"
        Me.LicensingGrp.Size = New System.Drawing.Size(359, 249)
        Me.LicensingGrp.TabIndex = 1
        Me.LicensingGrp.TabStop = False
        Me.LicensingGrp.Text = "License Information"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(292, 16)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(58, 66)
        Me.PictureBox14.TabIndex = 12
        Me.PictureBox14.TabStop = False
        '
        'RemoveCALBtn
        '
        Me.RemoveCALBtn.Enabled = False
        Me.RemoveCALBtn.Location = New System.Drawing.Point(67, 173)
        Me.RemoveCALBtn.Name = "RemoveCALBtn"
        Me.RemoveCALBtn.Size = New System.Drawing.Size(129, 23)
        Me.RemoveCALBtn.TabIndex = 6
        Me.RemoveCALBtn.Text = "Remove CAL from user"
        Me.RemoveCALBtn.UseVisualStyleBackColor = True
        '
        'AddCALBtn
        '
        Me.AddCALBtn.Enabled = False
        Me.AddCALBtn.Location = New System.Drawing.Point(105, 162)
        Me.AddCALBtn.Name = "AddCALBtn"
        Me.AddCALBtn.Size = New System.Drawing.Size(63, 23)
        Me.AddCALBtn.TabIndex = 9
        Me.AddCALBtn.Text = "Add CAL"
        Me.AddCALBtn.UseVisualStyleBackColor = True
        Me.AddCALBtn.Visible = False
        '
        'ProgressLbl
        '
        Me.ProgressLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressLbl.Location = New System.Drawing.Point(-3, 216)
        Me.ProgressLbl.Name = "ProgressLbl"
        Me.ProgressLbl.Size = New System.Drawing.Size(353, 13)
        Me.ProgressLbl.TabIndex = 8
        Me.ProgressLbl.Text = "Number of CAL's used:"
        Me.ProgressLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LicenseInfoProgress
        '
        Me.LicenseInfoProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LicenseInfoProgress.Location = New System.Drawing.Point(3, 232)
        Me.LicenseInfoProgress.Maximum = 10000
        Me.LicenseInfoProgress.Name = "LicenseInfoProgress"
        Me.LicenseInfoProgress.Size = New System.Drawing.Size(353, 14)
        Me.LicenseInfoProgress.Step = 1
        Me.LicenseInfoProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.LicenseInfoProgress.TabIndex = 7
        '
        'RefreshLicenseBtn
        '
        Me.RefreshLicenseBtn.Image = CType(resources.GetObject("RefreshLicenseBtn.Image"), System.Drawing.Image)
        Me.RefreshLicenseBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RefreshLicenseBtn.Location = New System.Drawing.Point(202, 173)
        Me.RefreshLicenseBtn.Name = "RefreshLicenseBtn"
        Me.RefreshLicenseBtn.Size = New System.Drawing.Size(93, 23)
        Me.RefreshLicenseBtn.TabIndex = 7
        Me.RefreshLicenseBtn.Text = "Refresh"
        Me.RefreshLicenseBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RefreshLicenseBtn.UseVisualStyleBackColor = True
        '
        'MaxAllowedData
        '
        Me.MaxAllowedData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxAllowedData.Location = New System.Drawing.Point(6, 134)
        Me.MaxAllowedData.Name = "MaxAllowedData"
        Me.MaxAllowedData.Size = New System.Drawing.Size(347, 17)
        Me.MaxAllowedData.TabIndex = 5
        Me.MaxAllowedData.Text = "Unlimited"
        Me.MaxAllowedData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NumberOfClientsData
        '
        Me.NumberOfClientsData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberOfClientsData.Location = New System.Drawing.Point(6, 88)
        Me.NumberOfClientsData.Name = "NumberOfClientsData"
        Me.NumberOfClientsData.Size = New System.Drawing.Size(347, 17)
        Me.NumberOfClientsData.TabIndex = 4
        Me.NumberOfClientsData.Text = "50"
        Me.NumberOfClientsData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LicensedToData1
        '
        Me.LicensedToData1.Location = New System.Drawing.Point(9, 47)
        Me.LicensedToData1.Name = "LicensedToData1"
        Me.LicensedToData1.Size = New System.Drawing.Size(344, 14)
        Me.LicensedToData1.TabIndex = 3
        Me.LicensedToData1.Text = "Trial Version"
        Me.LicensedToData1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MaxAllowedLbl
        '
        Me.MaxAllowedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxAllowedLbl.Location = New System.Drawing.Point(6, 107)
        Me.MaxAllowedLbl.Name = "MaxAllowedLbl"
        Me.MaxAllowedLbl.Size = New System.Drawing.Size(347, 28)
        Me.MaxAllowedLbl.TabIndex = 2
        Me.MaxAllowedLbl.Text = "Maximum number of clients allowed:"
        Me.MaxAllowedLbl.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'NumberOfClientsLbl
        '
        Me.NumberOfClientsLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumberOfClientsLbl.Location = New System.Drawing.Point(9, 75)
        Me.NumberOfClientsLbl.Name = "NumberOfClientsLbl"
        Me.NumberOfClientsLbl.Size = New System.Drawing.Size(344, 13)
        Me.NumberOfClientsLbl.TabIndex = 1
        Me.NumberOfClientsLbl.Text = "Number of registered clients:"
        Me.NumberOfClientsLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LicensedToLbl
        '
        Me.LicensedToLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicensedToLbl.Location = New System.Drawing.Point(6, 30)
        Me.LicensedToLbl.Name = "LicensedToLbl"
        Me.LicensedToLbl.Size = New System.Drawing.Size(347, 13)
        Me.LicensedToLbl.TabIndex = 0
        Me.LicensedToLbl.Text = "Licensed to:"
        Me.LicensedToLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HardDiskPic
        '
        Me.HardDiskPic.Image = CType(resources.GetObject("HardDiskPic.Image"), System.Drawing.Image)
        Me.HardDiskPic.Location = New System.Drawing.Point(301, 171)
        Me.HardDiskPic.Name = "HardDiskPic"
        Me.HardDiskPic.Size = New System.Drawing.Size(38, 42)
        Me.HardDiskPic.TabIndex = 11
        Me.HardDiskPic.TabStop = False
        Me.HardDiskPic.Visible = False
        '
        'OverCALsPic
        '
        Me.OverCALsPic.Image = CType(resources.GetObject("OverCALsPic.Image"), System.Drawing.Image)
        Me.OverCALsPic.Location = New System.Drawing.Point(15, 162)
        Me.OverCALsPic.Name = "OverCALsPic"
        Me.OverCALsPic.Size = New System.Drawing.Size(68, 61)
        Me.OverCALsPic.TabIndex = 13
        Me.OverCALsPic.TabStop = False
        Me.OverCALsPic.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LanguageGrp)
        Me.TabPage2.Controls.Add(Me.PriorityLevelGrp)
        Me.TabPage2.Controls.Add(Me.PlaySoundGrp)
        Me.TabPage2.Controls.Add(Me.LimitLoginsGrp)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(852, 261)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Logins"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'LanguageGrp
        '
        Me.LanguageGrp.Controls.Add(Me.ClientLanguageCmbo)
        Me.LanguageGrp.Controls.Add(Me.ClientLanguageLbl)
        Me.LanguageGrp.Controls.Add(Me.PictureBox4)
        Me.LanguageGrp.Location = New System.Drawing.Point(469, 148)
        Me.LanguageGrp.Name = "LanguageGrp"
        Me.LanguageGrp.Size = New System.Drawing.Size(375, 107)
        Me.LanguageGrp.TabIndex = 4
        Me.LanguageGrp.TabStop = False
        Me.LanguageGrp.Text = "Language"
        '
        'ClientLanguageCmbo
        '
        Me.ClientLanguageCmbo.FormattingEnabled = True
        Me.ClientLanguageCmbo.Location = New System.Drawing.Point(103, 59)
        Me.ClientLanguageCmbo.Name = "ClientLanguageCmbo"
        Me.ClientLanguageCmbo.Size = New System.Drawing.Size(221, 21)
        Me.ClientLanguageCmbo.TabIndex = 19
        Me.ClientLanguageCmbo.Text = "English"
        '
        'ClientLanguageLbl
        '
        Me.ClientLanguageLbl.AutoSize = True
        Me.ClientLanguageLbl.Location = New System.Drawing.Point(100, 40)
        Me.ClientLanguageLbl.Name = "ClientLanguageLbl"
        Me.ClientLanguageLbl.Size = New System.Drawing.Size(87, 13)
        Me.ClientLanguageLbl.TabIndex = 0
        Me.ClientLanguageLbl.Text = "Client Language:"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(21, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(97, 60)
        Me.PictureBox4.TabIndex = 2
        Me.PictureBox4.TabStop = False
        '
        'PriorityLevelGrp
        '
        Me.PriorityLevelGrp.Controls.Add(Me.PriorityData)
        Me.PriorityLevelGrp.Controls.Add(Me.PrioritySlider)
        Me.PriorityLevelGrp.Controls.Add(Me.LowestPriorityLbl)
        Me.PriorityLevelGrp.Controls.Add(Me.HighestPriorityLbl)
        Me.PriorityLevelGrp.Controls.Add(Me.ExplainPrioritiesLbl)
        Me.PriorityLevelGrp.Location = New System.Drawing.Point(601, 6)
        Me.PriorityLevelGrp.Name = "PriorityLevelGrp"
        Me.PriorityLevelGrp.Size = New System.Drawing.Size(243, 136)
        Me.PriorityLevelGrp.TabIndex = 3
        Me.PriorityLevelGrp.TabStop = False
        Me.PriorityLevelGrp.Text = "Priority Level"
        '
        'PriorityData
        '
        Me.PriorityData.AutoSize = True
        Me.PriorityData.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriorityData.Location = New System.Drawing.Point(110, 92)
        Me.PriorityData.Name = "PriorityData"
        Me.PriorityData.Size = New System.Drawing.Size(24, 17)
        Me.PriorityData.TabIndex = 4
        Me.PriorityData.Text = "50"
        '
        'PrioritySlider
        '
        Me.PrioritySlider.AutoSize = False
        Me.PrioritySlider.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PrioritySlider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PrioritySlider.Location = New System.Drawing.Point(3, 109)
        Me.PrioritySlider.Maximum = 100
        Me.PrioritySlider.Minimum = 1
        Me.PrioritySlider.Name = "PrioritySlider"
        Me.PrioritySlider.Size = New System.Drawing.Size(237, 24)
        Me.PrioritySlider.TabIndex = 0
        Me.PrioritySlider.Value = 50
        '
        'LowestPriorityLbl
        '
        Me.LowestPriorityLbl.Location = New System.Drawing.Point(6, 82)
        Me.LowestPriorityLbl.Name = "LowestPriorityLbl"
        Me.LowestPriorityLbl.Size = New System.Drawing.Size(74, 40)
        Me.LowestPriorityLbl.TabIndex = 2
        Me.LowestPriorityLbl.Text = "Lowest Priority"
        '
        'HighestPriorityLbl
        '
        Me.HighestPriorityLbl.Location = New System.Drawing.Point(163, 82)
        Me.HighestPriorityLbl.Name = "HighestPriorityLbl"
        Me.HighestPriorityLbl.Size = New System.Drawing.Size(74, 40)
        Me.HighestPriorityLbl.TabIndex = 3
        Me.HighestPriorityLbl.Text = "Highest Priority"
        Me.HighestPriorityLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ExplainPrioritiesLbl
        '
        Me.ExplainPrioritiesLbl.Location = New System.Drawing.Point(6, 33)
        Me.ExplainPrioritiesLbl.Name = "ExplainPrioritiesLbl"
        Me.ExplainPrioritiesLbl.Size = New System.Drawing.Size(225, 35)
        Me.ExplainPrioritiesLbl.TabIndex = 5
        Me.ExplainPrioritiesLbl.Text = "The user or group with the highest priority will win the policy."
        '
        'PlaySoundGrp
        '
        Me.PlaySoundGrp.Controls.Add(Me.OpenSoundFolderBtn)
        Me.PlaySoundGrp.Controls.Add(Me.StopSoundBtn)
        Me.PlaySoundGrp.Controls.Add(Me.TestBtn)
        Me.PlaySoundGrp.Controls.Add(Me.LoopChk)
        Me.PlaySoundGrp.Controls.Add(Me.EnableSoundCmbo)
        Me.PlaySoundGrp.Controls.Add(Me.EnableSoundChk)
        Me.PlaySoundGrp.Controls.Add(Me.PictureBox1)
        Me.PlaySoundGrp.Location = New System.Drawing.Point(6, 148)
        Me.PlaySoundGrp.Name = "PlaySoundGrp"
        Me.PlaySoundGrp.Size = New System.Drawing.Size(457, 107)
        Me.PlaySoundGrp.TabIndex = 2
        Me.PlaySoundGrp.TabStop = False
        Me.PlaySoundGrp.Text = "Play a Sound when the limit is reached:"
        '
        'OpenSoundFolderBtn
        '
        Me.OpenSoundFolderBtn.Enabled = False
        Me.OpenSoundFolderBtn.Image = CType(resources.GetObject("OpenSoundFolderBtn.Image"), System.Drawing.Image)
        Me.OpenSoundFolderBtn.Location = New System.Drawing.Point(421, 53)
        Me.OpenSoundFolderBtn.Name = "OpenSoundFolderBtn"
        Me.OpenSoundFolderBtn.Size = New System.Drawing.Size(27, 25)
        Me.OpenSoundFolderBtn.TabIndex = 21
        Me.OpenSoundFolderBtn.UseVisualStyleBackColor = True
        '
        'StopSoundBtn
        '
        Me.StopSoundBtn.Enabled = False
        Me.StopSoundBtn.Image = CType(resources.GetObject("StopSoundBtn.Image"), System.Drawing.Image)
        Me.StopSoundBtn.Location = New System.Drawing.Point(397, 53)
        Me.StopSoundBtn.Name = "StopSoundBtn"
        Me.StopSoundBtn.Size = New System.Drawing.Size(25, 25)
        Me.StopSoundBtn.TabIndex = 20
        Me.StopSoundBtn.UseVisualStyleBackColor = True
        '
        'TestBtn
        '
        Me.TestBtn.Enabled = False
        Me.TestBtn.Image = CType(resources.GetObject("TestBtn.Image"), System.Drawing.Image)
        Me.TestBtn.Location = New System.Drawing.Point(373, 53)
        Me.TestBtn.Name = "TestBtn"
        Me.TestBtn.Size = New System.Drawing.Size(25, 25)
        Me.TestBtn.TabIndex = 19
        Me.TestBtn.UseVisualStyleBackColor = True
        '
        'LoopChk
        '
        Me.LoopChk.AutoSize = True
        Me.LoopChk.Enabled = False
        Me.LoopChk.Location = New System.Drawing.Point(223, 32)
        Me.LoopChk.Name = "LoopChk"
        Me.LoopChk.Size = New System.Drawing.Size(50, 17)
        Me.LoopChk.TabIndex = 17
        Me.LoopChk.Text = "Loo&p"
        Me.LoopChk.UseVisualStyleBackColor = True
        '
        'EnableSoundCmbo
        '
        Me.EnableSoundCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EnableSoundCmbo.Enabled = False
        Me.EnableSoundCmbo.FormattingEnabled = True
        Me.EnableSoundCmbo.Location = New System.Drawing.Point(75, 57)
        Me.EnableSoundCmbo.Name = "EnableSoundCmbo"
        Me.EnableSoundCmbo.Size = New System.Drawing.Size(292, 21)
        Me.EnableSoundCmbo.TabIndex = 18
        '
        'EnableSoundChk
        '
        Me.EnableSoundChk.AutoSize = True
        Me.EnableSoundChk.Location = New System.Drawing.Point(116, 32)
        Me.EnableSoundChk.Name = "EnableSoundChk"
        Me.EnableSoundChk.Size = New System.Drawing.Size(93, 17)
        Me.EnableSoundChk.TabIndex = 16
        Me.EnableSoundChk.Text = "Enable Sound"
        Me.EnableSoundChk.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(68, 62)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'LimitLoginsGrp
        '
        Me.LimitLoginsGrp.Controls.Add(Me.ForcePowerOffOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.PowerOffOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.ForceLogOffOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.ForceRebootOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.RebootOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.LogOffOptn)
        Me.LimitLoginsGrp.Controls.Add(Me.AmountOfSecondsLbl)
        Me.LimitLoginsGrp.Controls.Add(Me.WarningTimeLbl)
        Me.LimitLoginsGrp.Controls.Add(Me.WarningTimeCmbo)
        Me.LimitLoginsGrp.Controls.Add(Me.PerUserLbl)
        Me.LimitLoginsGrp.Controls.Add(Me.LimitOfLoginsCmbo)
        Me.LimitLoginsGrp.Controls.Add(Me.NumberOfLoginsLbl)
        Me.LimitLoginsGrp.Controls.Add(Me.PictureBox5)
    End Sub

End Class
