Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStatusStripTimersForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label7.Location = New System.Drawing.Point(84, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Seconds"
        Me.Label7.Visible = False
        '
        'MessageCheckIntervalData
        '
        Me.MessageCheckIntervalData.Enabled = False
        Me.MessageCheckIntervalData.Location = New System.Drawing.Point(24, 115)
        Me.MessageCheckIntervalData.Name = "MessageCheckIntervalData"
        Me.MessageCheckIntervalData.Size = New System.Drawing.Size(54, 20)
        Me.MessageCheckIntervalData.TabIndex = 26
        Me.MessageCheckIntervalData.Text = "15"
        Me.MessageCheckIntervalData.Visible = False
        '
        'RemoteCommandsDisabledOptn
        '
        Me.RemoteCommandsDisabledOptn.AutoSize = True
        Me.RemoteCommandsDisabledOptn.Location = New System.Drawing.Point(20, 56)
        Me.RemoteCommandsDisabledOptn.Name = "RemoteCommandsDisabledOptn"
        Me.RemoteCommandsDisabledOptn.Size = New System.Drawing.Size(161, 17)
        Me.RemoteCommandsDisabledOptn.TabIndex = 25
        Me.RemoteCommandsDisabledOptn.Text = "Remote Commands Disabled"
        Me.RemoteCommandsDisabledOptn.UseVisualStyleBackColor = True
        '
        'RemoteCommandsEnabledOptn
        '
        Me.RemoteCommandsEnabledOptn.AutoSize = True
        Me.RemoteCommandsEnabledOptn.Checked = True
        Me.RemoteCommandsEnabledOptn.Location = New System.Drawing.Point(20, 32)
        Me.RemoteCommandsEnabledOptn.Name = "RemoteCommandsEnabledOptn"
        Me.RemoteCommandsEnabledOptn.Size = New System.Drawing.Size(240, 17)
        Me.RemoteCommandsEnabledOptn.TabIndex = 24
        Me.RemoteCommandsEnabledOptn.TabStop = True
        Me.RemoteCommandsEnabledOptn.Text = "Remote Commands Enabled (Recommended)"
        Me.RemoteCommandsEnabledOptn.UseVisualStyleBackColor = True
        '
        'TabImages
        '
        Me.TabImages.ImageStream = CType(resources.GetObject("TabImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TabImages.Images.SetKeyName(0, "Configuration.png")
        Me.TabImages.Images.SetKeyName(1, "User Group Business.png")
        Me.TabImages.Images.SetKeyName(2, "Calendar 2 Events.png")
        Me.TabImages.Images.SetKeyName(3, "Shield.png")
        Me.TabImages.Images.SetKeyName(4, "Email.png")
        Me.TabImages.Images.SetKeyName(5, "Notepad.png")
        Me.TabImages.Images.SetKeyName(6, "Configuration Tools.png")
        Me.TabImages.Images.SetKeyName(7, "Display 2.png")
        Me.TabImages.Images.SetKeyName(8, "Settings.png")
        '
        'RefreshDataTmr
        '
        Me.RefreshDataTmr.Enabled = True
        Me.RefreshDataTmr.Interval = 90000
        '
        'CopyList
        '
        Me.CopyList.FormattingEnabled = True
        Me.CopyList.Location = New System.Drawing.Point(952, 69)
        Me.CopyList.Name = "CopyList"
        Me.CopyList.Size = New System.Drawing.Size(107, 277)
        Me.CopyList.TabIndex = 8
        '
        'LogPrintDialog
        '
        Me.LogPrintDialog.AllowSelection = True
        Me.LogPrintDialog.AllowSomePages = True
        Me.LogPrintDialog.UseEXDialog = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImage = CType(resources.GetObject("StatusStrip1.BackgroundImage"), System.Drawing.Image)
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoggedInUsersLbl, Me.LoggedInUsersData3, Me.JunkSpaceFillLbl, Me.UserUsingSoftwareLbl, Me.UserUsingSoftwareData, Me.BlankSpaceFiller2, Me.ComputerShownLbl, Me.TotalComputersData, Me.EmptySpace99, Me.GroupControlLevelLbl})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 595)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(885, 18)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LoggedInUsersLbl
        '
        Me.LoggedInUsersLbl.Name = "LoggedInUsersLbl"
        Me.LoggedInUsersLbl.Size = New System.Drawing.Size(151, 13)
        Me.LoggedInUsersLbl.Text = "    Number of users logged in: "
        '
        'LoggedInUsersData3
        '
        Me.LoggedInUsersData3.Name = "LoggedInUsersData3"
        Me.LoggedInUsersData3.Size = New System.Drawing.Size(13, 13)
        Me.LoggedInUsersData3.Text = "0"
        '
        'JunkSpaceFillLbl
        '
        Me.JunkSpaceFillLbl.Name = "JunkSpaceFillLbl"
        Me.JunkSpaceFillLbl.Size = New System.Drawing.Size(43, 13)
        Me.JunkSpaceFillLbl.Text = "            "
        '
        'UserUsingSoftwareLbl
        '
        Me.UserUsingSoftwareLbl.Name = "UserUsingSoftwareLbl"
        Me.UserUsingSoftwareLbl.Size = New System.Drawing.Size(108, 13)
        Me.UserUsingSoftwareLbl.Text = "You are logged in as:"
        '
        'UserUsingSoftwareData
        '
        Me.UserUsingSoftwareData.Name = "UserUsingSoftwareData"
        Me.UserUsingSoftwareData.Size = New System.Drawing.Size(36, 13)
        Me.UserUsingSoftwareData.Text = "Admin"
        '
        'BlankSpaceFiller2
        '
        Me.BlankSpaceFiller2.Name = "BlankSpaceFiller2"
        Me.BlankSpaceFiller2.Size = New System.Drawing.Size(37, 13)
        Me.BlankSpaceFiller2.Text = "          "
        '
        'ComputerShownLbl
        '
        Me.ComputerShownLbl.Name = "ComputerShownLbl"
        Me.ComputerShownLbl.Size = New System.Drawing.Size(148, 13)
        Me.ComputerShownLbl.Text = "Number of computers shown:"
        '
        'TotalComputersData
        '
        Me.TotalComputersData.Name = "TotalComputersData"
        Me.TotalComputersData.Size = New System.Drawing.Size(13, 13)
        Me.TotalComputersData.Text = "0"
        '
        'EmptySpace99
        '
        Me.EmptySpace99.Name = "EmptySpace99"
        Me.EmptySpace99.Size = New System.Drawing.Size(34, 13)
        Me.EmptySpace99.Text = "         "
        '
        'GroupControlLevelLbl
        '
        Me.GroupControlLevelLbl.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupControlLevelLbl.Name = "GroupControlLevelLbl"
        Me.GroupControlLevelLbl.Size = New System.Drawing.Size(61, 13)
        Me.GroupControlLevelLbl.Text = "Full Control"
        '
        'AlloweClearChk
        '
        Me.AlloweClearChk.AutoSize = True
        Me.AlloweClearChk.Location = New System.Drawing.Point(952, 417)
        Me.AlloweClearChk.Name = "AlloweClearChk"
        Me.AlloweClearChk.Size = New System.Drawing.Size(173, 17)
        Me.AlloweClearChk.TabIndex = 10
        Me.AlloweClearChk.Text = "Allow user to clear connections"
        Me.AlloweClearChk.UseVisualStyleBackColor = True
        Me.AlloweClearChk.Visible = False
        '
        'CALCountTmr
        '
        Me.CALCountTmr.Enabled = True
        Me.CALCountTmr.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(885, 613)
        Me.Controls.Add(Me.AlloweClearChk)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.RemoteTab)
        Me.Controls.Add(Me.CopyList)
        Me.Controls.Add(Me.GroupsGrp)
        Me.Controls.Add(Me.SummaryGrp)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.UserNameGrp)
        Me.Controls.Add(Me.ComputersGrp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Limit Logins 4"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SummaryGrp.ResumeLayout(False)
        Me.SummaryGrp.PerformLayout()
        Me.GroupsGrp.ResumeLayout(False)
        Me.GroupsGrp.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupRightClickMenu.ResumeLayout(False)
        Me.UserNameGrp.ResumeLayout(False)
        Me.UserNameGrp.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.UserRightClickMenu.ResumeLayout(False)
        Me.ComputersGrp.ResumeLayout(False)
        Me.ComputersGrp.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.RightClickLoggedInComputers.ResumeLayout(False)
        Me.RemoteTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SummaryGrp1.ResumeLayout(False)
        Me.SummaryGrp1.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DirectoryGrpBox.ResumeLayout(False)
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicensingGrp.ResumeLayout(False)
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardDiskPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverCALsPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.LanguageGrp.ResumeLayout(False)
        Me.LanguageGrp.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PriorityLevelGrp.ResumeLayout(False)
        Me.PriorityLevelGrp.PerformLayout()
        CType(Me.PrioritySlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PlaySoundGrp.ResumeLayout(False)
        Me.PlaySoundGrp.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LimitLoginsGrp.ResumeLayout(False)
        Me.LimitLoginsGrp.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.ScheduleLogOffGrp.ResumeLayout(False)
        Me.ScheduleLogOffGrp.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimeRestrictionGrp.ResumeLayout(False)
        Me.TimeRestrictionGrp.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.SecurityGrp.ResumeLayout(False)
        Me.SecurityGrp.PerformLayout()
        Me.SuspendHibGrp.ResumeLayout(False)
        Me.SuspendHibGrp.PerformLayout()
        Me.SecurityStuffGrp2.ResumeLayout(False)
        Me.SecurityStuffGrp2.PerformLayout()
        Me.SendStuffGrp.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.EmailServerInfoGrp.ResumeLayout(False)
        Me.EmailServerInfoGrp.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmailSettingsGrp.ResumeLayout(False)
        Me.EmailSettingsGrp.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.LogFilesGrp.ResumeLayout(False)
        Me.LogFilesGrp.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.MessagingGrp.ResumeLayout(False)
        Me.MessagingGrp.PerformLayout()
        Me.TypeOfMessageGrp.ResumeLayout(False)
        Me.TypeOfMessageGrp.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RemoteExeGrp.ResumeLayout(False)
        Me.RemoteExeGrp.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ComputerInfoTab.ResumeLayout(False)
        Me.ComputerInfoTab.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.ComputerInfoGrp.ResumeLayout(False)
        Me.ComputerInfoGrp.PerformLayout()
        Me.RightClickComputerInfo.ResumeLayout(False)
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.RemoteIntervalsGrp.ResumeLayout(False)
        Me.RemoteIntervalsGrp.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.RemoteConnectionGrpSub3.ResumeLayout(False)
        Me.RemoteConnectionGrpSub3.PerformLayout()
        Me.RemoteConnectionGrpSub2.ResumeLayout(False)
        Me.RemoteConnectionGrpSub2.PerformLayout()
        Me.RemoteConnectionGrpSub1.ResumeLayout(False)
        Me.RemoteConnectionGrpSub1.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RemoteConnectionsGrp.ResumeLayout(False)
        Me.RemoteConnectionsGrp.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
