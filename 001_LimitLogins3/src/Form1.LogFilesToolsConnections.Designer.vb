Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLogFilesToolsConnections()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'LogFilesGrp
        '
        Me.LogFilesGrp.Controls.Add(Me.LogList)
        Me.LogFilesGrp.Controls.Add(Me.PictureBox11)
        Me.LogFilesGrp.Location = New System.Drawing.Point(3, 28)
        Me.LogFilesGrp.Name = "LogFilesGrp"
        Me.LogFilesGrp.Size = New System.Drawing.Size(844, 230)
        Me.LogFilesGrp.TabIndex = 3
        Me.LogFilesGrp.TabStop = False
        Me.LogFilesGrp.Text = "Log Files"
        '
        'NoOfLogs
        '
        Me.NoOfLogs.AutoSize = True
        Me.NoOfLogs.Location = New System.Drawing.Point(124, 214)
        Me.NoOfLogs.Name = "NoOfLogs"
        Me.NoOfLogs.Size = New System.Drawing.Size(164, 13)
        Me.NoOfLogs.TabIndex = 4
        Me.NoOfLogs.Text = "Number of Log Entries Displayed:"
        '
        'LogEntriesData
        '
        Me.LogEntriesData.AutoSize = True
        Me.LogEntriesData.Location = New System.Drawing.Point(294, 214)
        Me.LogEntriesData.Name = "LogEntriesData"
        Me.LogEntriesData.Size = New System.Drawing.Size(13, 13)
        Me.LogEntriesData.TabIndex = 3
        Me.LogEntriesData.Text = "0"
        '
        'LogList
        '
        Me.LogList.FullRowSelect = True
        Me.LogList.GridLines = True
        Me.LogList.Location = New System.Drawing.Point(127, 19)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(711, 192)
        Me.LogList.TabIndex = 1
        Me.LogList.UseCompatibleStateImageBehavior = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(6, 38)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(127, 129)
        Me.PictureBox11.TabIndex = 2
        Me.PictureBox11.TabStop = False
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogRefreshBtn, Me.LoadUserLogBtn, Me.PrintLogs, Me.ExportToExcelBtn, Me.DeleteAllLogFilesBtn, Me.DeleteSelectedLogFilesBtn})
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.Size = New System.Drawing.Size(852, 25)
        Me.ToolStrip5.TabIndex = 1
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'LogRefreshBtn
        '
        Me.LogRefreshBtn.Image = CType(resources.GetObject("LogRefreshBtn.Image"), System.Drawing.Image)
        Me.LogRefreshBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LogRefreshBtn.Name = "LogRefreshBtn"
        Me.LogRefreshBtn.Size = New System.Drawing.Size(89, 22)
        Me.LogRefreshBtn.Text = "Load All Logs"
        '
        'LoadUserLogBtn
        '
        Me.LoadUserLogBtn.Image = CType(resources.GetObject("LoadUserLogBtn.Image"), System.Drawing.Image)
        Me.LoadUserLogBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LoadUserLogBtn.Name = "LoadUserLogBtn"
        Me.LoadUserLogBtn.Size = New System.Drawing.Size(139, 22)
        Me.LoadUserLogBtn.Text = "Load Selected User Log"
        Me.LoadUserLogBtn.Visible = False
        '
        'PrintLogs
        '
        Me.PrintLogs.Image = CType(resources.GetObject("PrintLogs.Image"), System.Drawing.Image)
        Me.PrintLogs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintLogs.Name = "PrintLogs"
        Me.PrintLogs.Size = New System.Drawing.Size(49, 22)
        Me.PrintLogs.Text = "Print"
        Me.PrintLogs.Visible = False
        '
        'ExportToExcelBtn
        '
        Me.ExportToExcelBtn.Image = CType(resources.GetObject("ExportToExcelBtn.Image"), System.Drawing.Image)
        Me.ExportToExcelBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportToExcelBtn.Name = "ExportToExcelBtn"
        Me.ExportToExcelBtn.Size = New System.Drawing.Size(138, 22)
        Me.ExportToExcelBtn.Text = "Export To Spreadsheet"
        '
        'DeleteAllLogFilesBtn
        '
        Me.DeleteAllLogFilesBtn.Image = CType(resources.GetObject("DeleteAllLogFilesBtn.Image"), System.Drawing.Image)
        Me.DeleteAllLogFilesBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteAllLogFilesBtn.Name = "DeleteAllLogFilesBtn"
        Me.DeleteAllLogFilesBtn.Size = New System.Drawing.Size(116, 22)
        Me.DeleteAllLogFilesBtn.Text = "Delete All Log Files"
        Me.DeleteAllLogFilesBtn.Visible = False
        '
        'DeleteSelectedLogFilesBtn
        '
        Me.DeleteSelectedLogFilesBtn.Image = CType(resources.GetObject("DeleteSelectedLogFilesBtn.Image"), System.Drawing.Image)
        Me.DeleteSelectedLogFilesBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteSelectedLogFilesBtn.Name = "DeleteSelectedLogFilesBtn"
        Me.DeleteSelectedLogFilesBtn.Size = New System.Drawing.Size(146, 22)
        Me.DeleteSelectedLogFilesBtn.Text = "Delete Selected Log Files"
        Me.DeleteSelectedLogFilesBtn.Visible = False
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.MessagingGrp)
        Me.TabPage7.Controls.Add(Me.RemoteExeGrp)
        Me.TabPage7.ImageIndex = 6
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(852, 261)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Tools"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'MessagingGrp
        '
        Me.MessagingGrp.Controls.Add(Me.TypeOfMessageGrp)
        Me.MessagingGrp.Controls.Add(Me.MessageOpenSoundFolderBtn)
        Me.MessagingGrp.Controls.Add(Me.MessageStopSoundBtn)
        Me.MessagingGrp.Controls.Add(Me.MessageTestBtn)
        Me.MessagingGrp.Controls.Add(Me.MessageLoopChk)
        Me.MessagingGrp.Controls.Add(Me.MessageEnableSoundCmbo)
        Me.MessagingGrp.Controls.Add(Me.MessageEnableSoundChk)
        Me.MessagingGrp.Controls.Add(Me.ReplyChk)
        Me.MessagingGrp.Controls.Add(Me.SendNameLbl)
        Me.MessagingGrp.Controls.Add(Me.UserBoxData)
        Me.MessagingGrp.Controls.Add(Me.OtherCredentsOptn)
        Me.MessagingGrp.Controls.Add(Me.UserNameOptn)
        Me.MessagingGrp.Controls.Add(Me.SendMessageCmd)
        Me.MessagingGrp.Controls.Add(Me.MessageToClientTxt)
        Me.MessagingGrp.Controls.Add(Me.SendMessageLbl)
        Me.MessagingGrp.Controls.Add(Me.PictureBox10)
        Me.MessagingGrp.Location = New System.Drawing.Point(389, 3)
        Me.MessagingGrp.Name = "MessagingGrp"
        Me.MessagingGrp.Size = New System.Drawing.Size(458, 247)
        Me.MessagingGrp.TabIndex = 1
        Me.MessagingGrp.TabStop = False
        Me.MessagingGrp.Text = "Messaging"
        '
        'TypeOfMessageGrp
        '
        Me.TypeOfMessageGrp.Controls.Add(Me.MessageToolTipOptn)
        Me.TypeOfMessageGrp.Controls.Add(Me.MessageNormalViewOptn)
        Me.TypeOfMessageGrp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TypeOfMessageGrp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TypeOfMessageGrp.Location = New System.Drawing.Point(291, 100)
        Me.TypeOfMessageGrp.Name = "TypeOfMessageGrp"
        Me.TypeOfMessageGrp.Size = New System.Drawing.Size(143, 73)
        Me.TypeOfMessageGrp.TabIndex = 34
        Me.TypeOfMessageGrp.TabStop = False
        '
        'MessageToolTipOptn
        '
        Me.MessageToolTipOptn.AutoSize = True
        Me.MessageToolTipOptn.Location = New System.Drawing.Point(15, 42)
        Me.MessageToolTipOptn.Name = "MessageToolTipOptn"
        Me.MessageToolTipOptn.Size = New System.Drawing.Size(119, 17)
        Me.MessageToolTipOptn.TabIndex = 13
        Me.MessageToolTipOptn.Text = "Let the user choose"
        Me.MessageToolTipOptn.UseVisualStyleBackColor = True
        '
        'MessageNormalViewOptn
        '
        Me.MessageNormalViewOptn.AutoSize = True
        Me.MessageNormalViewOptn.Checked = True
        Me.MessageNormalViewOptn.Location = New System.Drawing.Point(15, 19)
        Me.MessageNormalViewOptn.Name = "MessageNormalViewOptn"
        Me.MessageNormalViewOptn.Size = New System.Drawing.Size(109, 17)
        Me.MessageNormalViewOptn.TabIndex = 12
        Me.MessageNormalViewOptn.TabStop = True
        Me.MessageNormalViewOptn.Text = "Show immediately"
        Me.MessageNormalViewOptn.UseVisualStyleBackColor = True
        '
        'MessageOpenSoundFolderBtn
        '
        Me.MessageOpenSoundFolderBtn.Enabled = False
        Me.MessageOpenSoundFolderBtn.Image = CType(resources.GetObject("MessageOpenSoundFolderBtn.Image"), System.Drawing.Image)
        Me.MessageOpenSoundFolderBtn.Location = New System.Drawing.Point(350, 214)
        Me.MessageOpenSoundFolderBtn.Name = "MessageOpenSoundFolderBtn"
        Me.MessageOpenSoundFolderBtn.Size = New System.Drawing.Size(27, 25)
        Me.MessageOpenSoundFolderBtn.TabIndex = 19
        Me.MessageOpenSoundFolderBtn.UseVisualStyleBackColor = True
        '
        'MessageStopSoundBtn
        '
        Me.MessageStopSoundBtn.Enabled = False
        Me.MessageStopSoundBtn.Image = CType(resources.GetObject("MessageStopSoundBtn.Image"), System.Drawing.Image)
        Me.MessageStopSoundBtn.Location = New System.Drawing.Point(326, 214)
        Me.MessageStopSoundBtn.Name = "MessageStopSoundBtn"
        Me.MessageStopSoundBtn.Size = New System.Drawing.Size(25, 25)
        Me.MessageStopSoundBtn.TabIndex = 18
        Me.MessageStopSoundBtn.UseVisualStyleBackColor = True
        '
        'MessageTestBtn
        '
        Me.MessageTestBtn.Enabled = False
        Me.MessageTestBtn.Image = CType(resources.GetObject("MessageTestBtn.Image"), System.Drawing.Image)
        Me.MessageTestBtn.Location = New System.Drawing.Point(302, 214)
        Me.MessageTestBtn.Name = "MessageTestBtn"
        Me.MessageTestBtn.Size = New System.Drawing.Size(25, 25)
        Me.MessageTestBtn.TabIndex = 17
        Me.MessageTestBtn.UseVisualStyleBackColor = True
        '
        'MessageLoopChk
        '
        Me.MessageLoopChk.AutoSize = True
        Me.MessageLoopChk.Enabled = False
        Me.MessageLoopChk.Location = New System.Drawing.Point(264, 191)
        Me.MessageLoopChk.Name = "MessageLoopChk"
        Me.MessageLoopChk.Size = New System.Drawing.Size(50, 17)
        Me.MessageLoopChk.TabIndex = 15
        Me.MessageLoopChk.Text = "Loo&p"
        Me.MessageLoopChk.UseVisualStyleBackColor = True
        '
        'MessageEnableSoundCmbo
        '
        Me.MessageEnableSoundCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MessageEnableSoundCmbo.Enabled = False
        Me.MessageEnableSoundCmbo.FormattingEnabled = True
        Me.MessageEnableSoundCmbo.Location = New System.Drawing.Point(80, 216)
        Me.MessageEnableSoundCmbo.Name = "MessageEnableSoundCmbo"
        Me.MessageEnableSoundCmbo.Size = New System.Drawing.Size(217, 21)
        Me.MessageEnableSoundCmbo.TabIndex = 16
        '
        'MessageEnableSoundChk
        '
        Me.MessageEnableSoundChk.AutoSize = True
        Me.MessageEnableSoundChk.Location = New System.Drawing.Point(131, 191)
        Me.MessageEnableSoundChk.Name = "MessageEnableSoundChk"
        Me.MessageEnableSoundChk.Size = New System.Drawing.Size(91, 17)
        Me.MessageEnableSoundChk.TabIndex = 14
        Me.MessageEnableSoundChk.Text = "Enable sound"
        Me.MessageEnableSoundChk.UseVisualStyleBackColor = True
        '
        'ReplyChk
        '
        Me.ReplyChk.AutoSize = True
        Me.ReplyChk.Location = New System.Drawing.Point(81, 162)
        Me.ReplyChk.Name = "ReplyChk"
        Me.ReplyChk.Size = New System.Drawing.Size(117, 17)
        Me.ReplyChk.TabIndex = 11
        Me.ReplyChk.Text = "Allow user to reply?"
        Me.ReplyChk.UseVisualStyleBackColor = True
        '
        'SendNameLbl
        '
        Me.SendNameLbl.AutoSize = True
        Me.SendNameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendNameLbl.Location = New System.Drawing.Point(78, 100)
        Me.SendNameLbl.Name = "SendNameLbl"
        Me.SendNameLbl.Size = New System.Drawing.Size(114, 13)
        Me.SendNameLbl.TabIndex = 6
        Me.SendNameLbl.Text = "Send Using the Name:"
        '
        'UserBoxData
        '
        Me.UserBoxData.Enabled = False
        Me.UserBoxData.Location = New System.Drawing.Point(101, 136)
        Me.UserBoxData.Name = "UserBoxData"
        Me.UserBoxData.Size = New System.Drawing.Size(175, 20)
        Me.UserBoxData.TabIndex = 10
        '
        'OtherCredentsOptn
        '
        Me.OtherCredentsOptn.AutoSize = True
        Me.OtherCredentsOptn.Location = New System.Drawing.Point(81, 139)
        Me.OtherCredentsOptn.Name = "OtherCredentsOptn"
        Me.OtherCredentsOptn.Size = New System.Drawing.Size(14, 13)
        Me.OtherCredentsOptn.TabIndex = 9
        Me.OtherCredentsOptn.UseVisualStyleBackColor = True
        '
        'UserNameOptn
        '
        Me.UserNameOptn.AutoSize = True
        Me.UserNameOptn.Checked = True
        Me.UserNameOptn.Location = New System.Drawing.Point(81, 116)
        Me.UserNameOptn.Name = "UserNameOptn"
        Me.UserNameOptn.Size = New System.Drawing.Size(82, 17)
        Me.UserNameOptn.TabIndex = 8
        Me.UserNameOptn.TabStop = True
        Me.UserNameOptn.Text = "Current user"
        Me.UserNameOptn.UseVisualStyleBackColor = True
        '
        'SendMessageCmd
        '
        Me.SendMessageCmd.Location = New System.Drawing.Point(380, 210)
        Me.SendMessageCmd.Name = "SendMessageCmd"
        Me.SendMessageCmd.Size = New System.Drawing.Size(65, 30)
        Me.SendMessageCmd.TabIndex = 20
        Me.SendMessageCmd.Text = "Se&nd"
        Me.SendMessageCmd.UseVisualStyleBackColor = True
        '
        'MessageToClientTxt
        '
        Me.MessageToClientTxt.Location = New System.Drawing.Point(6, 37)
        Me.MessageToClientTxt.Multiline = True
        Me.MessageToClientTxt.Name = "MessageToClientTxt"
        Me.MessageToClientTxt.Size = New System.Drawing.Size(439, 60)
        Me.MessageToClientTxt.TabIndex = 7
        '
        'SendMessageLbl
        '
        Me.SendMessageLbl.AutoSize = True
        Me.SendMessageLbl.Location = New System.Drawing.Point(6, 16)
        Me.SendMessageLbl.Name = "SendMessageLbl"
        Me.SendMessageLbl.Size = New System.Drawing.Size(273, 13)
        Me.SendMessageLbl.TabIndex = 0
        Me.SendMessageLbl.Text = "Send the following message to the selected computer(s):"
        '
        'PictureBox10
        '
        Me.PictureBox10.ErrorImage = Nothing
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(6, 100)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(115, 102)
        Me.PictureBox10.TabIndex = 35
        Me.PictureBox10.TabStop = False
        '
        'RemoteExeGrp
        '
        Me.RemoteExeGrp.Controls.Add(Me.ExecuteACmdBtn)
        Me.RemoteExeGrp.Controls.Add(Me.BlankDomainLbl)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteExeDomainLbl)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteDomainData)
        Me.RemoteExeGrp.Controls.Add(Me.RemotePassData)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteExePassLbl)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteExeUserLbl)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteUserData)
        Me.RemoteExeGrp.Controls.Add(Me.RunAsAdminOptn)
        Me.RemoteExeGrp.Controls.Add(Me.RunAsUserOptn)
        Me.RemoteExeGrp.Controls.Add(Me.ExecuteFileNameLbl)
        Me.RemoteExeGrp.Controls.Add(Me.RemoteExecuteData)
        Me.RemoteExeGrp.Controls.Add(Me.PictureBox9)
        Me.RemoteExeGrp.Location = New System.Drawing.Point(3, 3)
        Me.RemoteExeGrp.Name = "RemoteExeGrp"
        Me.RemoteExeGrp.Size = New System.Drawing.Size(380, 247)
        Me.RemoteExeGrp.TabIndex = 0
        Me.RemoteExeGrp.TabStop = False
        Me.RemoteExeGrp.Text = "Remote Execution"
        '
        'ExecuteACmdBtn
        '
        Me.ExecuteACmdBtn.Location = New System.Drawing.Point(301, 209)
        Me.ExecuteACmdBtn.Name = "ExecuteACmdBtn"
        Me.ExecuteACmdBtn.Size = New System.Drawing.Size(63, 31)
        Me.ExecuteACmdBtn.TabIndex = 6
        Me.ExecuteACmdBtn.Text = "&Start"
        Me.ExecuteACmdBtn.UseVisualStyleBackColor = True
        '
        'BlankDomainLbl
        '
        Me.BlankDomainLbl.Enabled = False
        Me.BlankDomainLbl.Location = New System.Drawing.Point(75, 191)
        Me.BlankDomainLbl.Name = "BlankDomainLbl"
        Me.BlankDomainLbl.Size = New System.Drawing.Size(260, 40)
        Me.BlankDomainLbl.TabIndex = 12
        Me.BlankDomainLbl.Text = "Leave the domain blank if you wish to use local credentials. (Recommended)"
        '
        'RemoteExeDomainLbl
        '
        Me.RemoteExeDomainLbl.Enabled = False
        Me.RemoteExeDomainLbl.Location = New System.Drawing.Point(82, 164)
        Me.RemoteExeDomainLbl.Name = "RemoteExeDomainLbl"
        Me.RemoteExeDomainLbl.Size = New System.Drawing.Size(81, 20)
        Me.RemoteExeDomainLbl.TabIndex = 11
        Me.RemoteExeDomainLbl.Text = "Domain:"
        Me.RemoteExeDomainLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RemoteDomainData
        '
        Me.RemoteDomainData.Enabled = False
        Me.RemoteDomainData.Location = New System.Drawing.Point(169, 162)
        Me.RemoteDomainData.Name = "RemoteDomainData"
        Me.RemoteDomainData.Size = New System.Drawing.Size(193, 20)
        Me.RemoteDomainData.TabIndex = 5
        '
        'RemotePassData
        '
        Me.RemotePassData.Enabled = False
        Me.RemotePassData.Location = New System.Drawing.Point(169, 136)
        Me.RemotePassData.Name = "RemotePassData"
        Me.RemotePassData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RemotePassData.Size = New System.Drawing.Size(193, 20)
        Me.RemotePassData.TabIndex = 4
        '
        'RemoteExePassLbl
        '
        Me.RemoteExePassLbl.Enabled = False
        Me.RemoteExePassLbl.Location = New System.Drawing.Point(90, 139)
        Me.RemoteExePassLbl.Name = "RemoteExePassLbl"
        Me.RemoteExePassLbl.Size = New System.Drawing.Size(73, 17)
        Me.RemoteExePassLbl.TabIndex = 8
        Me.RemoteExePassLbl.Text = "Password:"
        Me.RemoteExePassLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RemoteExeUserLbl
        '
        Me.RemoteExeUserLbl.Enabled = False
        Me.RemoteExeUserLbl.Location = New System.Drawing.Point(85, 114)
        Me.RemoteExeUserLbl.Name = "RemoteExeUserLbl"
        Me.RemoteExeUserLbl.Size = New System.Drawing.Size(78, 21)
        Me.RemoteExeUserLbl.TabIndex = 7
        Me.RemoteExeUserLbl.Text = "User:"
        Me.RemoteExeUserLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RemoteUserData
        '
        Me.RemoteUserData.Enabled = False
        Me.RemoteUserData.Location = New System.Drawing.Point(169, 110)
        Me.RemoteUserData.Name = "RemoteUserData"
        Me.RemoteUserData.Size = New System.Drawing.Size(193, 20)
        Me.RemoteUserData.TabIndex = 3
        '
        'RunAsAdminOptn
        '
        Me.RunAsAdminOptn.AutoSize = True
        Me.RunAsAdminOptn.Location = New System.Drawing.Point(112, 82)
        Me.RunAsAdminOptn.Name = "RunAsAdminOptn"
        Me.RunAsAdminOptn.Size = New System.Drawing.Size(136, 17)
        Me.RunAsAdminOptn.TabIndex = 2
        Me.RunAsAdminOptn.Text = "Run as an administrator"
        Me.RunAsAdminOptn.UseVisualStyleBackColor = True
        '
        'RunAsUserOptn
        '
        Me.RunAsUserOptn.AutoSize = True
        Me.RunAsUserOptn.Checked = True
        Me.RunAsUserOptn.Location = New System.Drawing.Point(112, 59)
        Me.RunAsUserOptn.Name = "RunAsUserOptn"
        Me.RunAsUserOptn.Size = New System.Drawing.Size(182, 17)
        Me.RunAsUserOptn.TabIndex = 1
        Me.RunAsUserOptn.TabStop = True
        Me.RunAsUserOptn.Text = "Run as the current logged in user"
        Me.RunAsUserOptn.UseVisualStyleBackColor = True
        '
        'ExecuteFileNameLbl
        '
        Me.ExecuteFileNameLbl.AutoSize = True
        Me.ExecuteFileNameLbl.Location = New System.Drawing.Point(6, 16)
        Me.ExecuteFileNameLbl.Name = "ExecuteFileNameLbl"
        Me.ExecuteFileNameLbl.Size = New System.Drawing.Size(261, 13)
        Me.ExecuteFileNameLbl.TabIndex = 2
        Me.ExecuteFileNameLbl.Text = "Execute the following file on the selected computer(s):"
        '
        'RemoteExecuteData
        '
        Me.RemoteExecuteData.FormattingEnabled = True
        Me.RemoteExecuteData.Location = New System.Drawing.Point(6, 32)
        Me.RemoteExecuteData.Name = "RemoteExecuteData"
        Me.RemoteExecuteData.Size = New System.Drawing.Size(358, 21)
        Me.RemoteExecuteData.TabIndex = 0
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(6, 100)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(119, 110)
        Me.PictureBox9.TabIndex = 13
        Me.PictureBox9.TabStop = False
        '
        'ComputerInfoTab
        '
        Me.ComputerInfoTab.Controls.Add(Me.ToolStrip6)
        Me.ComputerInfoTab.Controls.Add(Me.ComputerInfoGrp)
        Me.ComputerInfoTab.ImageIndex = 7
        Me.ComputerInfoTab.Location = New System.Drawing.Point(4, 23)
        Me.ComputerInfoTab.Name = "ComputerInfoTab"
        Me.ComputerInfoTab.Size = New System.Drawing.Size(852, 261)
        Me.ComputerInfoTab.TabIndex = 7
        Me.ComputerInfoTab.Text = "Computer Connections"
        Me.ComputerInfoTab.UseVisualStyleBackColor = True
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadComputerInfoBtn, Me.InfoExportBtn})
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.Size = New System.Drawing.Size(852, 25)
        Me.ToolStrip6.TabIndex = 1
        Me.ToolStrip6.Text = "ToolStrip6"
        Me.ToolStrip6.Visible = False
        '
        'LoadComputerInfoBtn
        '
        Me.LoadComputerInfoBtn.Image = CType(resources.GetObject("LoadComputerInfoBtn.Image"), System.Drawing.Image)
        Me.LoadComputerInfoBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LoadComputerInfoBtn.Name = "LoadComputerInfoBtn"
        Me.LoadComputerInfoBtn.Size = New System.Drawing.Size(73, 22)
        Me.LoadComputerInfoBtn.Text = "Load Info"
        '
        'InfoExportBtn
        '
        Me.InfoExportBtn.Image = CType(resources.GetObject("InfoExportBtn.Image"), System.Drawing.Image)
        Me.InfoExportBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InfoExportBtn.Name = "InfoExportBtn"
        Me.InfoExportBtn.Size = New System.Drawing.Size(59, 22)
        Me.InfoExportBtn.Text = "Export"
        '
        'ComputerInfoGrp
        '
        Me.ComputerInfoGrp.Controls.Add(Me.ExportComputerInfoBtn)
        Me.ComputerInfoGrp.Controls.Add(Me.LoadComputerInfoBtn2)
        Me.ComputerInfoGrp.Controls.Add(Me.AllComputersOptn)
        Me.ComputerInfoGrp.Controls.Add(Me.SelectedComputersOptn)
        Me.ComputerInfoGrp.Controls.Add(Me.ComputerInfoLst)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoAdminLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoHrsRebootLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoRamLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoSerialLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoDiskSpaceLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoOSLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoComputerLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoIPLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoLoginLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.InfoUserLbl)
        Me.ComputerInfoGrp.Controls.Add(Me.PictureBox16)
        Me.ComputerInfoGrp.Location = New System.Drawing.Point(19, 3)
        Me.ComputerInfoGrp.Name = "ComputerInfoGrp"
        Me.ComputerInfoGrp.Size = New System.Drawing.Size(816, 244)
        Me.ComputerInfoGrp.TabIndex = 0
        Me.ComputerInfoGrp.TabStop = False
        Me.ComputerInfoGrp.Text = "Computer Connection Cleanup"
        '
        'ExportComputerInfoBtn
        '
        Me.ExportComputerInfoBtn.Image = CType(resources.GetObject("ExportComputerInfoBtn.Image"), System.Drawing.Image)
        Me.ExportComputerInfoBtn.Location = New System.Drawing.Point(115, 19)
        Me.ExportComputerInfoBtn.Name = "ExportComputerInfoBtn"
        Me.ExportComputerInfoBtn.Size = New System.Drawing.Size(90, 43)
        Me.ExportComputerInfoBtn.TabIndex = 1
        Me.ExportComputerInfoBtn.Text = "Export"
        Me.ExportComputerInfoBtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExportComputerInfoBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ExportComputerInfoBtn.UseVisualStyleBackColor = True
        '
        'LoadComputerInfoBtn2
        '
        Me.LoadComputerInfoBtn2.Image = CType(resources.GetObject("LoadComputerInfoBtn2.Image"), System.Drawing.Image)
        Me.LoadComputerInfoBtn2.Location = New System.Drawing.Point(13, 19)
        Me.LoadComputerInfoBtn2.Name = "LoadComputerInfoBtn2"
        Me.LoadComputerInfoBtn2.Size = New System.Drawing.Size(96, 43)
        Me.LoadComputerInfoBtn2.TabIndex = 0
        Me.LoadComputerInfoBtn2.Text = "Refresh"
        Me.LoadComputerInfoBtn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LoadComputerInfoBtn2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LoadComputerInfoBtn2.UseVisualStyleBackColor = True
        '
        'AllComputersOptn
        '
        Me.AllComputersOptn.AutoSize = True
        Me.AllComputersOptn.Checked = True
        Me.AllComputersOptn.Location = New System.Drawing.Point(220, 19)
        Me.AllComputersOptn.Name = "AllComputersOptn"
        Me.AllComputersOptn.Size = New System.Drawing.Size(191, 17)
        Me.AllComputersOptn.TabIndex = 2
        Me.AllComputersOptn.TabStop = True
        Me.AllComputersOptn.Text = "Load information from all computers"
        Me.AllComputersOptn.UseVisualStyleBackColor = True
        '
        'SelectedComputersOptn
        '
        Me.SelectedComputersOptn.AutoSize = True
        Me.SelectedComputersOptn.Location = New System.Drawing.Point(220, 45)
        Me.SelectedComputersOptn.Name = "SelectedComputersOptn"
        Me.SelectedComputersOptn.Size = New System.Drawing.Size(272, 17)
        Me.SelectedComputersOptn.TabIndex = 3
        Me.SelectedComputersOptn.Text = "Load information from the selected computers above"
        Me.SelectedComputersOptn.UseVisualStyleBackColor = True
        '
        'ComputerInfoLst
        '
        Me.ComputerInfoLst.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CIComputer, Me.CIUser, Me.CIIP, Me.CILoginTime, Me.CICheckInTime, Me.CIOS, Me.CIDiskFree, Me.CIDiskTotal, Me.CISerial, Me.CIAdmin, Me.CIRam, Me.CIVersion})
        Me.ComputerInfoLst.ContextMenuStrip = Me.RightClickComputerInfo
        Me.ComputerInfoLst.FullRowSelect = True
        Me.ComputerInfoLst.HideSelection = False
        Me.ComputerInfoLst.Location = New System.Drawing.Point(13, 70)
        Me.ComputerInfoLst.Name = "ComputerInfoLst"
        Me.ComputerInfoLst.Size = New System.Drawing.Size(797, 168)
        Me.ComputerInfoLst.SmallImageList = Me.ComputerInfoImages
        Me.ComputerInfoLst.TabIndex = 4
        Me.ComputerInfoLst.UseCompatibleStateImageBehavior = False
        '
        'CIComputer
        '
        Me.CIComputer.Text = "Computer"
        '
        'CIUser
        '
        Me.CIUser.Text = "User"
        '
        'CIIP
        '
        Me.CIIP.Text = "IP Address"
        '
        'CILoginTime
        '
        Me.CILoginTime.Text = "Login Time"
        '
        'CICheckInTime
        '
        Me.CICheckInTime.Text = "Last Check-in"
        '
        'CIOS
        '
        Me.CIOS.Text = "Operating System"
        '
        'CIDiskFree
        '
        Me.CIDiskFree.Text = "Free Disk Space (C:\)"
        '
        'CIDiskTotal
        '
        Me.CIDiskTotal.Text = "Total Disk Space (C:\)"
        '
        'CISerial
        '
        Me.CISerial.Text = "Computer Serial"
        '
        'CIAdmin
        '
        Me.CIAdmin.Text = "Local Admin?"
        '
        'CIRam
        '
        Me.CIRam.Text = "Ram Installed"
        '
        'CIVersion
        '
        Me.CIVersion.Text = "Client Version"
        '
        'RightClickComputerInfo
        '
        Me.RightClickComputerInfo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectByIP, Me.ConnectByName, Me.RemoveComputerConnectionToolStripMenuItem})
        Me.RightClickComputerInfo.Name = "RightClickComputerInfo"
        Me.RightClickComputerInfo.Size = New System.Drawing.Size(250, 70)
        '
        'ConnectByIP
        '
        Me.ConnectByIP.Image = CType(resources.GetObject("ConnectByIP.Image"), System.Drawing.Image)
        Me.ConnectByIP.Name = "ConnectByIP"
        Me.ConnectByIP.Size = New System.Drawing.Size(249, 22)
        Me.ConnectByIP.Text = "Remote Connect by IP"
        '
        'ConnectByName
        '
        Me.ConnectByName.Image = CType(resources.GetObject("ConnectByName.Image"), System.Drawing.Image)
        Me.ConnectByName.Name = "ConnectByName"
        Me.ConnectByName.Size = New System.Drawing.Size(249, 22)
        Me.ConnectByName.Text = "Remote Connect by Computer Name"
        '
        'RemoveComputerConnectionToolStripMenuItem
        '
        Me.RemoveComputerConnectionToolStripMenuItem.Image = CType(resources.GetObject("RemoveComputerConnectionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemoveComputerConnectionToolStripMenuItem.Name = "RemoveComputerConnectionToolStripMenuItem"
        Me.RemoveComputerConnectionToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.RemoveComputerConnectionToolStripMenuItem.Text = "Remove Computer Connection"
        '
        'ComputerInfoImages
        '
        Me.ComputerInfoImages.ImageStream = CType(resources.GetObject("ComputerInfoImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ComputerInfoImages.TransparentColor = System.Drawing.Color.Transparent
        Me.ComputerInfoImages.Images.SetKeyName(0, "")
        Me.ComputerInfoImages.Images.SetKeyName(1, "")
        Me.ComputerInfoImages.Images.SetKeyName(2, "")
        Me.ComputerInfoImages.Images.SetKeyName(3, "")
        '
        'InfoAdminLbl
        '
        Me.InfoAdminLbl.AutoSize = True
        Me.InfoAdminLbl.Location = New System.Drawing.Point(64, 193)
        Me.InfoAdminLbl.Name = "InfoAdminLbl"
        Me.InfoAdminLbl.Size = New System.Drawing.Size(99, 13)
        Me.InfoAdminLbl.TabIndex = 9
        Me.InfoAdminLbl.Text = "Local Administrator:"
        '
        'InfoHrsRebootLbl
        '
        Me.InfoHrsRebootLbl.AutoSize = True
        Me.InfoHrsRebootLbl.Location = New System.Drawing.Point(274, 113)
        Me.InfoHrsRebootLbl.Name = "InfoHrsRebootLbl"
        Me.InfoHrsRebootLbl.Size = New System.Drawing.Size(148, 13)
        Me.InfoHrsRebootLbl.TabIndex = 8
        Me.InfoHrsRebootLbl.Text = "Hours Since Physical Reboot:"
        '
        'InfoRamLbl
        '
        Me.InfoRamLbl.AutoSize = True
        Me.InfoRamLbl.Location = New System.Drawing.Point(67, 180)
        Me.InfoRamLbl.Name = "InfoRamLbl"
        Me.InfoRamLbl.Size = New System.Drawing.Size(61, 13)
        Me.InfoRamLbl.TabIndex = 7
        Me.InfoRamLbl.Text = "Total RAM:"
        '
        'InfoSerialLbl
        '
        Me.InfoSerialLbl.AutoSize = True
        Me.InfoSerialLbl.Location = New System.Drawing.Point(70, 167)
        Me.InfoSerialLbl.Name = "InfoSerialLbl"
        Me.InfoSerialLbl.Size = New System.Drawing.Size(76, 13)
        Me.InfoSerialLbl.TabIndex = 6
        Me.InfoSerialLbl.Text = "Serial Number:"
        '
        'InfoDiskSpaceLbl
        '
        Me.InfoDiskSpaceLbl.AutoSize = True
        Me.InfoDiskSpaceLbl.Location = New System.Drawing.Point(78, 152)
        Me.InfoDiskSpaceLbl.Name = "InfoDiskSpaceLbl"
        Me.InfoDiskSpaceLbl.Size = New System.Drawing.Size(89, 13)
        Me.InfoDiskSpaceLbl.TabIndex = 5
        Me.InfoDiskSpaceLbl.Text = "Free Disk Space:"
        '
        'InfoOSLbl
        '
        Me.InfoOSLbl.AutoSize = True
        Me.InfoOSLbl.Location = New System.Drawing.Point(70, 139)
        Me.InfoOSLbl.Name = "InfoOSLbl"
        Me.InfoOSLbl.Size = New System.Drawing.Size(93, 13)
        Me.InfoOSLbl.TabIndex = 4
        Me.InfoOSLbl.Text = "Operating System:"
        '
        'InfoComputerLbl
        '
        Me.InfoComputerLbl.AutoSize = True
        Me.InfoComputerLbl.Location = New System.Drawing.Point(67, 126)
        Me.InfoComputerLbl.Name = "InfoComputerLbl"
        Me.InfoComputerLbl.Size = New System.Drawing.Size(100, 13)
        Me.InfoComputerLbl.TabIndex = 3
        Me.InfoComputerLbl.Text = "Computer Selected:"
        '
        'InfoIPLbl
        '
        Me.InfoIPLbl.AutoSize = True
        Me.InfoIPLbl.Location = New System.Drawing.Point(67, 113)
        Me.InfoIPLbl.Name = "InfoIPLbl"
        Me.InfoIPLbl.Size = New System.Drawing.Size(61, 13)
        Me.InfoIPLbl.TabIndex = 2
        Me.InfoIPLbl.Text = "IP Address:"
        '
        'InfoLoginLbl
        '
        Me.InfoLoginLbl.AutoSize = True
        Me.InfoLoginLbl.Location = New System.Drawing.Point(70, 100)
        Me.InfoLoginLbl.Name = "InfoLoginLbl"
        Me.InfoLoginLbl.Size = New System.Drawing.Size(66, 13)
        Me.InfoLoginLbl.TabIndex = 1
        Me.InfoLoginLbl.Text = "Log In Time:"
        '
        'InfoUserLbl
        '
        Me.InfoUserLbl.AutoSize = True
        Me.InfoUserLbl.Location = New System.Drawing.Point(67, 87)
        Me.InfoUserLbl.Name = "InfoUserLbl"
        Me.InfoUserLbl.Size = New System.Drawing.Size(120, 13)
        Me.InfoUserLbl.TabIndex = 0
        Me.InfoUserLbl.Text = "Current Logged In User:"
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(751, 19)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(59, 67)
        Me.PictureBox16.TabIndex = 15
        Me.PictureBox16.TabStop = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.RemoteIntervalsGrp)
        Me.TabPage8.Controls.Add(Me.RemoteConnectionsGrp)
        Me.TabPage8.ImageIndex = 8
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(852, 261)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Remote Connections"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'RemoteIntervalsGrp
        '
        Me.RemoteIntervalsGrp.Controls.Add(Me.GroupBox2)
        Me.RemoteIntervalsGrp.Controls.Add(Me.GroupBox1)
        Me.RemoteIntervalsGrp.Controls.Add(Me.RemoteConnectionGrpSub3)
        Me.RemoteIntervalsGrp.Controls.Add(Me.RemoteConnectionGrpSub2)
        Me.RemoteIntervalsGrp.Controls.Add(Me.RemoteConnectionGrpSub1)
        Me.RemoteIntervalsGrp.Controls.Add(Me.SpecifyStaticIntervalOptn)
        Me.RemoteIntervalsGrp.Controls.Add(Me.AutomaticRemoteCommandsOptn)
        Me.RemoteIntervalsGrp.Controls.Add(Me.PictureBox8)
        Me.RemoteIntervalsGrp.Location = New System.Drawing.Point(6, 6)
        Me.RemoteIntervalsGrp.Name = "RemoteIntervalsGrp"
        Me.RemoteIntervalsGrp.Size = New System.Drawing.Size(838, 250)
        Me.RemoteIntervalsGrp.TabIndex = 9
        Me.RemoteIntervalsGrp.TabStop = False
        Me.RemoteIntervalsGrp.Text = "Remote Connection Intervals"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PoolDBConnections)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(209, 73)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Database Connectivity Option"
        '
        'PoolDBConnections
        '
        Me.PoolDBConnections.Location = New System.Drawing.Point(8, 19)
        Me.PoolDBConnections.Name = "PoolDBConnections"
        Me.PoolDBConnections.Size = New System.Drawing.Size(195, 48)
        Me.PoolDBConnections.TabIndex = 0
        Me.PoolDBConnections.Text = "Keep the DB connection open for increased client performance and reliability"
        Me.PoolDBConnections.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SyncRemoteCheckin)
        Me.GroupBox1.Location = New System.Drawing.Point(638, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 65)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'SyncRemoteCheckin
        '
        Me.SyncRemoteCheckin.Location = New System.Drawing.Point(6, 10)
        Me.SyncRemoteCheckin.Name = "SyncRemoteCheckin"
        Me.SyncRemoteCheckin.Size = New System.Drawing.Size(165, 52)
        Me.SyncRemoteCheckin.TabIndex = 28
        Me.SyncRemoteCheckin.Text = "Sync intervals for less traffic"
        Me.SyncRemoteCheckin.UseVisualStyleBackColor = True
        '
        'RemoteConnectionGrpSub3
        '
        Me.RemoteConnectionGrpSub3.Controls.Add(Me.RoamingUserLbl)
        Me.RemoteConnectionGrpSub3.Controls.Add(Me.WanChkEnabled)
        Me.RemoteConnectionGrpSub3.Location = New System.Drawing.Point(221, 193)
        Me.RemoteConnectionGrpSub3.Name = "RemoteConnectionGrpSub3"
        Me.RemoteConnectionGrpSub3.Size = New System.Drawing.Size(600, 43)
        Me.RemoteConnectionGrpSub3.TabIndex = 29
        Me.RemoteConnectionGrpSub3.TabStop = False
        '
        'RoamingUserLbl
        '
        Me.RoamingUserLbl.AutoSize = True
        Me.RoamingUserLbl.Location = New System.Drawing.Point(103, 19)
        Me.RoamingUserLbl.Name = "RoamingUserLbl"
        Me.RoamingUserLbl.Size = New System.Drawing.Size(133, 13)
        Me.RoamingUserLbl.TabIndex = 25
        Me.RoamingUserLbl.Text = "Cross-Site Roaming Option"
        '
        'WanChkEnabled
        '
        Me.WanChkEnabled.AutoSize = True
        Me.WanChkEnabled.Location = New System.Drawing.Point(19, 18)
        Me.WanChkEnabled.Name = "WanChkEnabled"
        Me.WanChkEnabled.Size = New System.Drawing.Size(65, 17)
        Me.WanChkEnabled.TabIndex = 7
        Me.WanChkEnabled.Text = "Enabled"
        Me.WanChkEnabled.UseVisualStyleBackColor = True
        '
        'RemoteConnectionGrpSub2
        '
        Me.RemoteConnectionGrpSub2.Controls.Add(Me.ReloadClientSettingsChk)
        Me.RemoteConnectionGrpSub2.Controls.Add(Me.Seconds4Lbl)
        Me.RemoteConnectionGrpSub2.Controls.Add(Me.ReloadSettingsIntervalData)
        Me.RemoteConnectionGrpSub2.Controls.Add(Me.ReloadClientSettingsLbl)
        Me.RemoteConnectionGrpSub2.Location = New System.Drawing.Point(221, 141)
        Me.RemoteConnectionGrpSub2.Name = "RemoteConnectionGrpSub2"
        Me.RemoteConnectionGrpSub2.Size = New System.Drawing.Size(600, 46)
        Me.RemoteConnectionGrpSub2.TabIndex = 28
        Me.RemoteConnectionGrpSub2.TabStop = False
        '
        'ReloadClientSettingsChk
        '
        Me.ReloadClientSettingsChk.AutoSize = True
        Me.ReloadClientSettingsChk.Checked = True
        Me.ReloadClientSettingsChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReloadClientSettingsChk.Enabled = False
        Me.ReloadClientSettingsChk.Location = New System.Drawing.Point(19, 19)
        Me.ReloadClientSettingsChk.Name = "ReloadClientSettingsChk"
        Me.ReloadClientSettingsChk.Size = New System.Drawing.Size(65, 17)
        Me.ReloadClientSettingsChk.TabIndex = 5
        Me.ReloadClientSettingsChk.Text = "Enabled"
        Me.ReloadClientSettingsChk.UseVisualStyleBackColor = True
        '
        'Seconds4Lbl
        '
        Me.Seconds4Lbl.AutoSize = True
        Me.Seconds4Lbl.Enabled = False
        Me.Seconds4Lbl.Location = New System.Drawing.Point(351, 19)
        Me.Seconds4Lbl.Name = "Seconds4Lbl"
        Me.Seconds4Lbl.Size = New System.Drawing.Size(49, 13)
        Me.Seconds4Lbl.TabIndex = 20
        Me.Seconds4Lbl.Text = "Seconds"
        '
        'ReloadSettingsIntervalData
        '
        Me.ReloadSettingsIntervalData.Enabled = False
        Me.ReloadSettingsIntervalData.Location = New System.Drawing.Point(290, 16)
        Me.ReloadSettingsIntervalData.Name = "ReloadSettingsIntervalData"
        Me.ReloadSettingsIntervalData.Size = New System.Drawing.Size(54, 20)
        Me.ReloadSettingsIntervalData.TabIndex = 6
        Me.ReloadSettingsIntervalData.Text = "15"
        '
        'ReloadClientSettingsLbl
        '
        Me.ReloadClientSettingsLbl.AutoSize = True
        Me.ReloadClientSettingsLbl.Enabled = False
        Me.ReloadClientSettingsLbl.Location = New System.Drawing.Point(103, 20)
        Me.ReloadClientSettingsLbl.Name = "ReloadClientSettingsLbl"
        Me.ReloadClientSettingsLbl.Size = New System.Drawing.Size(149, 13)
        Me.ReloadClientSettingsLbl.TabIndex = 18
        Me.ReloadClientSettingsLbl.Text = "Reload Client Settings Interval"
        '
        'RemoteConnectionGrpSub1
        '
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.MessageIntervalChk)
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.RemoteMessageLbl)
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.RemoteCommandsEnabledChk)
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.SecondsNameLbl)
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.CheckInIntervalData)
        Me.RemoteConnectionGrpSub1.Controls.Add(Me.SecondsToCheckInLbl)
        Me.RemoteConnectionGrpSub1.Location = New System.Drawing.Point(221, 66)
        Me.RemoteConnectionGrpSub1.Name = "RemoteConnectionGrpSub1"
        Me.RemoteConnectionGrpSub1.Size = New System.Drawing.Size(600, 73)
        Me.RemoteConnectionGrpSub1.TabIndex = 25
        Me.RemoteConnectionGrpSub1.TabStop = False
        '
        'MessageIntervalChk
        '
        Me.MessageIntervalChk.AutoSize = True
        Me.MessageIntervalChk.Checked = True
        Me.MessageIntervalChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MessageIntervalChk.Enabled = False
        Me.MessageIntervalChk.Location = New System.Drawing.Point(19, 42)
        Me.MessageIntervalChk.Name = "MessageIntervalChk"
        Me.MessageIntervalChk.Size = New System.Drawing.Size(65, 17)
        Me.MessageIntervalChk.TabIndex = 3
        Me.MessageIntervalChk.Text = "Enabled"
        Me.MessageIntervalChk.UseVisualStyleBackColor = True
        '
        'RemoteMessageLbl
        '
        Me.RemoteMessageLbl.AutoSize = True
        Me.RemoteMessageLbl.Enabled = False
        Me.RemoteMessageLbl.Location = New System.Drawing.Point(103, 42)
        Me.RemoteMessageLbl.Name = "RemoteMessageLbl"
        Me.RemoteMessageLbl.Size = New System.Drawing.Size(151, 13)
        Me.RemoteMessageLbl.TabIndex = 26
        Me.RemoteMessageLbl.Text = "Client Message-Check Interval"
        '
        'RemoteCommandsEnabledChk
        '
        Me.RemoteCommandsEnabledChk.AutoSize = True
        Me.RemoteCommandsEnabledChk.Checked = True
        Me.RemoteCommandsEnabledChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RemoteCommandsEnabledChk.Enabled = False
        Me.RemoteCommandsEnabledChk.Location = New System.Drawing.Point(19, 19)
        Me.RemoteCommandsEnabledChk.Name = "RemoteCommandsEnabledChk"
        Me.RemoteCommandsEnabledChk.Size = New System.Drawing.Size(65, 17)
        Me.RemoteCommandsEnabledChk.TabIndex = 2
        Me.RemoteCommandsEnabledChk.Text = "Enabled"
        Me.RemoteCommandsEnabledChk.UseVisualStyleBackColor = True
        '
        'SecondsNameLbl
        '
        Me.SecondsNameLbl.AutoSize = True
        Me.SecondsNameLbl.Enabled = False
        Me.SecondsNameLbl.Location = New System.Drawing.Point(350, 30)
        Me.SecondsNameLbl.Name = "SecondsNameLbl"
        Me.SecondsNameLbl.Size = New System.Drawing.Size(49, 13)
        Me.SecondsNameLbl.TabIndex = 24
        Me.SecondsNameLbl.Text = "Seconds"
        '
        'CheckInIntervalData
        '
        Me.CheckInIntervalData.Enabled = False
        Me.CheckInIntervalData.Location = New System.Drawing.Point(290, 27)
        Me.CheckInIntervalData.Name = "CheckInIntervalData"
        Me.CheckInIntervalData.Size = New System.Drawing.Size(54, 20)
        Me.CheckInIntervalData.TabIndex = 4
        Me.CheckInIntervalData.Text = "15"
        '
        'SecondsToCheckInLbl
        '
        Me.SecondsToCheckInLbl.AutoSize = True
        Me.SecondsToCheckInLbl.Enabled = False
        Me.SecondsToCheckInLbl.Location = New System.Drawing.Point(103, 19)
        Me.SecondsToCheckInLbl.Name = "SecondsToCheckInLbl"
        Me.SecondsToCheckInLbl.Size = New System.Drawing.Size(136, 13)
        Me.SecondsToCheckInLbl.TabIndex = 22
        Me.SecondsToCheckInLbl.Text = "Remote Execution Checkin"
        '
        'SpecifyStaticIntervalOptn
        '
        Me.SpecifyStaticIntervalOptn.AutoSize = True
        Me.SpecifyStaticIntervalOptn.Location = New System.Drawing.Point(179, 43)
        Me.SpecifyStaticIntervalOptn.Name = "SpecifyStaticIntervalOptn"
        Me.SpecifyStaticIntervalOptn.Size = New System.Drawing.Size(189, 17)
        Me.SpecifyStaticIntervalOptn.TabIndex = 1
        Me.SpecifyStaticIntervalOptn.Text = "Specify static connection intervals:"
        Me.SpecifyStaticIntervalOptn.UseVisualStyleBackColor = True
        '
        'AutomaticRemoteCommandsOptn
        '
        Me.AutomaticRemoteCommandsOptn.AutoSize = True
        Me.AutomaticRemoteCommandsOptn.Checked = True
        Me.AutomaticRemoteCommandsOptn.Location = New System.Drawing.Point(179, 20)
        Me.AutomaticRemoteCommandsOptn.Name = "AutomaticRemoteCommandsOptn"
        Me.AutomaticRemoteCommandsOptn.Size = New System.Drawing.Size(164, 17)
        Me.AutomaticRemoteCommandsOptn.TabIndex = 0
        Me.AutomaticRemoteCommandsOptn.TabStop = True
        Me.AutomaticRemoteCommandsOptn.Text = "Automatically control intervals"
        Me.AutomaticRemoteCommandsOptn.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(20, 20)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(195, 137)
        Me.PictureBox8.TabIndex = 24
        Me.PictureBox8.TabStop = False
        '
        'RemoteConnectionsGrp
        '
        Me.RemoteConnectionsGrp.Controls.Add(Me.Label7)
        Me.RemoteConnectionsGrp.Controls.Add(Me.MessageCheckIntervalData)
        Me.RemoteConnectionsGrp.Controls.Add(Me.RemoteCommandsDisabledOptn)
        Me.RemoteConnectionsGrp.Controls.Add(Me.RemoteCommandsEnabledOptn)
        Me.RemoteConnectionsGrp.Location = New System.Drawing.Point(6, 6)
        Me.RemoteConnectionsGrp.Name = "RemoteConnectionsGrp"
        Me.RemoteConnectionsGrp.Size = New System.Drawing.Size(157, 250)
        Me.RemoteConnectionsGrp.TabIndex = 2
        Me.RemoteConnectionsGrp.TabStop = False
        Me.RemoteConnectionsGrp.Text = "Remote Connections"
        Me.RemoteConnectionsGrp.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
    End Sub
End Class
