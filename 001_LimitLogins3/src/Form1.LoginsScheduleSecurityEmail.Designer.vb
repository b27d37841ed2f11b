Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeLoginsScheduleSecurityEmail()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'LimitLoginsGrp
        '
        Me.LimitLoginsGrp.Location = New System.Drawing.Point(6, 6)
        Me.LimitLoginsGrp.Name = "LimitLoginsGrp"
        Me.LimitLoginsGrp.Size = New System.Drawing.Size(589, 136)
        Me.LimitLoginsGrp.TabIndex = 0
        Me.LimitLoginsGrp.TabStop = False
        Me.LimitLoginsGrp.Text = "Limit Logins"
        '
        'ForcePowerOffOptn
        '
        Me.ForcePowerOffOptn.Image = CType(resources.GetObject("ForcePowerOffOptn.Image"), System.Drawing.Image)
        Me.ForcePowerOffOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForcePowerOffOptn.Location = New System.Drawing.Point(441, 87)
        Me.ForcePowerOffOptn.Name = "ForcePowerOffOptn"
        Me.ForcePowerOffOptn.Size = New System.Drawing.Size(142, 27)
        Me.ForcePowerOffOptn.TabIndex = 15
        Me.ForcePowerOffOptn.TabStop = True
        Me.ForcePowerOffOptn.Text = "Force PowerOff"
        Me.ForcePowerOffOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ForcePowerOffOptn.UseVisualStyleBackColor = True
        '
        'PowerOffOptn
        '
        Me.PowerOffOptn.Image = CType(resources.GetObject("PowerOffOptn.Image"), System.Drawing.Image)
        Me.PowerOffOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PowerOffOptn.Location = New System.Drawing.Point(314, 87)
        Me.PowerOffOptn.Name = "PowerOffOptn"
        Me.PowerOffOptn.Size = New System.Drawing.Size(121, 27)
        Me.PowerOffOptn.TabIndex = 12
        Me.PowerOffOptn.TabStop = True
        Me.PowerOffOptn.Text = "PowerOff"
        Me.PowerOffOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PowerOffOptn.UseVisualStyleBackColor = True
        '
        'ForceLogOffOptn
        '
        Me.ForceLogOffOptn.Checked = True
        Me.ForceLogOffOptn.Image = CType(resources.GetObject("ForceLogOffOptn.Image"), System.Drawing.Image)
        Me.ForceLogOffOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForceLogOffOptn.Location = New System.Drawing.Point(441, 33)
        Me.ForceLogOffOptn.Name = "ForceLogOffOptn"
        Me.ForceLogOffOptn.Size = New System.Drawing.Size(142, 24)
        Me.ForceLogOffOptn.TabIndex = 13
        Me.ForceLogOffOptn.TabStop = True
        Me.ForceLogOffOptn.Text = "Force LogOff"
        Me.ForceLogOffOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ForceLogOffOptn.UseVisualStyleBackColor = True
        '
        'ForceRebootOptn
        '
        Me.ForceRebootOptn.Image = CType(resources.GetObject("ForceRebootOptn.Image"), System.Drawing.Image)
        Me.ForceRebootOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ForceRebootOptn.Location = New System.Drawing.Point(441, 59)
        Me.ForceRebootOptn.Name = "ForceRebootOptn"
        Me.ForceRebootOptn.Size = New System.Drawing.Size(142, 28)
        Me.ForceRebootOptn.TabIndex = 14
        Me.ForceRebootOptn.TabStop = True
        Me.ForceRebootOptn.Text = "Force Reboot"
        Me.ForceRebootOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ForceRebootOptn.UseVisualStyleBackColor = True
        '
        'RebootOptn
        '
        Me.RebootOptn.Image = CType(resources.GetObject("RebootOptn.Image"), System.Drawing.Image)
        Me.RebootOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RebootOptn.Location = New System.Drawing.Point(314, 59)
        Me.RebootOptn.Name = "RebootOptn"
        Me.RebootOptn.Size = New System.Drawing.Size(119, 28)
        Me.RebootOptn.TabIndex = 11
        Me.RebootOptn.TabStop = True
        Me.RebootOptn.Text = "Reboot"
        Me.RebootOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RebootOptn.UseVisualStyleBackColor = True
        '
        'LogOffOptn
        '
        Me.LogOffOptn.Image = CType(resources.GetObject("LogOffOptn.Image"), System.Drawing.Image)
        Me.LogOffOptn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LogOffOptn.Location = New System.Drawing.Point(314, 33)
        Me.LogOffOptn.Name = "LogOffOptn"
        Me.LogOffOptn.Size = New System.Drawing.Size(121, 24)
        Me.LogOffOptn.TabIndex = 10
        Me.LogOffOptn.TabStop = True
        Me.LogOffOptn.Text = "LogOff"
        Me.LogOffOptn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.LogOffOptn.UseVisualStyleBackColor = True
        '
        'AmountOfSecondsLbl
        '
        Me.AmountOfSecondsLbl.AutoSize = True
        Me.AmountOfSecondsLbl.Location = New System.Drawing.Point(250, 74)
        Me.AmountOfSecondsLbl.Name = "AmountOfSecondsLbl"
        Me.AmountOfSecondsLbl.Size = New System.Drawing.Size(49, 13)
        Me.AmountOfSecondsLbl.TabIndex = 5
        Me.AmountOfSecondsLbl.Text = "Seconds"
        '
        'WarningTimeLbl
        '
        Me.WarningTimeLbl.AutoSize = True
        Me.WarningTimeLbl.Location = New System.Drawing.Point(103, 74)
        Me.WarningTimeLbl.Name = "WarningTimeLbl"
        Me.WarningTimeLbl.Size = New System.Drawing.Size(76, 13)
        Me.WarningTimeLbl.TabIndex = 4
        Me.WarningTimeLbl.Text = "Warning Time:"
        '
        'WarningTimeCmbo
        '
        Me.WarningTimeCmbo.FormattingEnabled = True
        Me.WarningTimeCmbo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "120", "240"})
        Me.WarningTimeCmbo.Location = New System.Drawing.Point(183, 71)
        Me.WarningTimeCmbo.Name = "WarningTimeCmbo"
        Me.WarningTimeCmbo.Size = New System.Drawing.Size(61, 21)
        Me.WarningTimeCmbo.TabIndex = 9
        Me.WarningTimeCmbo.Text = "15"
        '
        'PerUserLbl
        '
        Me.PerUserLbl.AutoSize = True
        Me.PerUserLbl.Location = New System.Drawing.Point(250, 47)
        Me.PerUserLbl.Name = "PerUserLbl"
        Me.PerUserLbl.Size = New System.Drawing.Size(48, 13)
        Me.PerUserLbl.TabIndex = 2
        Me.PerUserLbl.Text = "Per User"
        '
        'LimitOfLoginsCmbo
        '
        Me.LimitOfLoginsCmbo.FormattingEnabled = True
        Me.LimitOfLoginsCmbo.Items.AddRange(New Object() {"No Limit", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "20", "25", "50"})
        Me.LimitOfLoginsCmbo.Location = New System.Drawing.Point(183, 41)
        Me.LimitOfLoginsCmbo.Name = "LimitOfLoginsCmbo"
        Me.LimitOfLoginsCmbo.Size = New System.Drawing.Size(61, 21)
        Me.LimitOfLoginsCmbo.TabIndex = 8
        Me.LimitOfLoginsCmbo.Text = "1"
        '
        'NumberOfLoginsLbl
        '
        Me.NumberOfLoginsLbl.AutoSize = True
        Me.NumberOfLoginsLbl.Location = New System.Drawing.Point(103, 47)
        Me.NumberOfLoginsLbl.Name = "NumberOfLoginsLbl"
        Me.NumberOfLoginsLbl.Size = New System.Drawing.Size(74, 13)
        Me.NumberOfLoginsLbl.TabIndex = 0
        Me.NumberOfLoginsLbl.Text = "Limit of Logins"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(21, 27)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(103, 82)
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ScheduleLogOffGrp)
        Me.TabPage3.Controls.Add(Me.TimeRestrictionGrp)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(852, 261)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Schedule"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ScheduleLogOffGrp
        '
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchOpenSoundFolderBtn)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchStopSoundBtn)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchTestBtn)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchLoopChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchEnableSoundCmbo)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchEnableSoundChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchSundayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchTuesdayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchFridayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchSaturdayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchThursdayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchWednesdayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.SchMondayChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleMinCmbo)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleAmCmbo)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleHrCmbo)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleEnforcementTypeLbl)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleEnforceCmbo)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleLbl)
        Me.ScheduleLogOffGrp.Controls.Add(Me.ScheduleChk)
        Me.ScheduleLogOffGrp.Controls.Add(Me.PictureBox7)
        Me.ScheduleLogOffGrp.Location = New System.Drawing.Point(391, 17)
        Me.ScheduleLogOffGrp.Name = "ScheduleLogOffGrp"
        Me.ScheduleLogOffGrp.Size = New System.Drawing.Size(447, 234)
        Me.ScheduleLogOffGrp.TabIndex = 1
        Me.ScheduleLogOffGrp.TabStop = False
        Me.ScheduleLogOffGrp.Text = "Schedule an Enforcement"
        '
        'SchOpenSoundFolderBtn
        '
        Me.SchOpenSoundFolderBtn.Enabled = False
        Me.SchOpenSoundFolderBtn.Image = CType(resources.GetObject("SchOpenSoundFolderBtn.Image"), System.Drawing.Image)
        Me.SchOpenSoundFolderBtn.Location = New System.Drawing.Point(370, 191)
        Me.SchOpenSoundFolderBtn.Name = "SchOpenSoundFolderBtn"
        Me.SchOpenSoundFolderBtn.Size = New System.Drawing.Size(27, 25)
        Me.SchOpenSoundFolderBtn.TabIndex = 31
        Me.SchOpenSoundFolderBtn.UseVisualStyleBackColor = True
        '
        'SchStopSoundBtn
        '
        Me.SchStopSoundBtn.Enabled = False
        Me.SchStopSoundBtn.Image = CType(resources.GetObject("SchStopSoundBtn.Image"), System.Drawing.Image)
        Me.SchStopSoundBtn.Location = New System.Drawing.Point(346, 191)
        Me.SchStopSoundBtn.Name = "SchStopSoundBtn"
        Me.SchStopSoundBtn.Size = New System.Drawing.Size(25, 25)
        Me.SchStopSoundBtn.TabIndex = 30
        Me.SchStopSoundBtn.UseVisualStyleBackColor = True
        '
        'SchTestBtn
        '
        Me.SchTestBtn.Enabled = False
        Me.SchTestBtn.Image = CType(resources.GetObject("SchTestBtn.Image"), System.Drawing.Image)
        Me.SchTestBtn.Location = New System.Drawing.Point(322, 191)
        Me.SchTestBtn.Name = "SchTestBtn"
        Me.SchTestBtn.Size = New System.Drawing.Size(25, 25)
        Me.SchTestBtn.TabIndex = 29
        Me.SchTestBtn.UseVisualStyleBackColor = True
        '
        'SchLoopChk
        '
        Me.SchLoopChk.AutoSize = True
        Me.SchLoopChk.Enabled = False
        Me.SchLoopChk.Location = New System.Drawing.Point(205, 169)
        Me.SchLoopChk.Name = "SchLoopChk"
        Me.SchLoopChk.Size = New System.Drawing.Size(50, 17)
        Me.SchLoopChk.TabIndex = 27
        Me.SchLoopChk.Text = "Loo&p"
        Me.SchLoopChk.UseVisualStyleBackColor = True
        '
        'SchEnableSoundCmbo
        '
        Me.SchEnableSoundCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SchEnableSoundCmbo.Enabled = False
        Me.SchEnableSoundCmbo.FormattingEnabled = True
        Me.SchEnableSoundCmbo.Location = New System.Drawing.Point(73, 194)
        Me.SchEnableSoundCmbo.Name = "SchEnableSoundCmbo"
        Me.SchEnableSoundCmbo.Size = New System.Drawing.Size(243, 21)
        Me.SchEnableSoundCmbo.TabIndex = 28
        '
        'SchEnableSoundChk
        '
        Me.SchEnableSoundChk.AutoSize = True
        Me.SchEnableSoundChk.Location = New System.Drawing.Point(98, 169)
        Me.SchEnableSoundChk.Name = "SchEnableSoundChk"
        Me.SchEnableSoundChk.Size = New System.Drawing.Size(91, 17)
        Me.SchEnableSoundChk.TabIndex = 26
        Me.SchEnableSoundChk.Text = "Enable sound"
        Me.SchEnableSoundChk.UseVisualStyleBackColor = True
        '
        'SchSundayChk
        '
        Me.SchSundayChk.AutoSize = True
        Me.SchSundayChk.Enabled = False
        Me.SchSundayChk.Location = New System.Drawing.Point(129, 72)
        Me.SchSundayChk.Name = "SchSundayChk"
        Me.SchSundayChk.Size = New System.Drawing.Size(62, 17)
        Me.SchSundayChk.TabIndex = 18
        Me.SchSundayChk.Text = "Sunday"
        Me.SchSundayChk.UseVisualStyleBackColor = True
        '
        'SchTuesdayChk
        '
        Me.SchTuesdayChk.AutoSize = True
        Me.SchTuesdayChk.Enabled = False
        Me.SchTuesdayChk.Location = New System.Drawing.Point(223, 72)
        Me.SchTuesdayChk.Name = "SchTuesdayChk"
        Me.SchTuesdayChk.Size = New System.Drawing.Size(67, 17)
        Me.SchTuesdayChk.TabIndex = 20
        Me.SchTuesdayChk.Text = "Tuesday"
        Me.SchTuesdayChk.UseVisualStyleBackColor = True
        '
        'SchFridayChk
        '
        Me.SchFridayChk.AutoSize = True
        Me.SchFridayChk.Enabled = False
        Me.SchFridayChk.Location = New System.Drawing.Point(321, 91)
        Me.SchFridayChk.Name = "SchFridayChk"
        Me.SchFridayChk.Size = New System.Drawing.Size(54, 17)
        Me.SchFridayChk.TabIndex = 23
        Me.SchFridayChk.Text = "Friday"
        Me.SchFridayChk.UseVisualStyleBackColor = True
        '
        'SchSaturdayChk
        '
        Me.SchSaturdayChk.AutoSize = True
        Me.SchSaturdayChk.Enabled = False
        Me.SchSaturdayChk.Location = New System.Drawing.Point(321, 110)
        Me.SchSaturdayChk.Name = "SchSaturdayChk"
        Me.SchSaturdayChk.Size = New System.Drawing.Size(68, 17)
        Me.SchSaturdayChk.TabIndex = 24
        Me.SchSaturdayChk.Text = "Saturday"
        Me.SchSaturdayChk.UseVisualStyleBackColor = True
        '
        'SchThursdayChk
        '
        Me.SchThursdayChk.AutoSize = True
        Me.SchThursdayChk.Enabled = False
        Me.SchThursdayChk.Location = New System.Drawing.Point(321, 72)
        Me.SchThursdayChk.Name = "SchThursdayChk"
        Me.SchThursdayChk.Size = New System.Drawing.Size(70, 17)
        Me.SchThursdayChk.TabIndex = 22
        Me.SchThursdayChk.Text = "Thursday"
        Me.SchThursdayChk.UseVisualStyleBackColor = True
        '
        'SchWednesdayChk
        '
        Me.SchWednesdayChk.AutoSize = True
        Me.SchWednesdayChk.Enabled = False
        Me.SchWednesdayChk.Location = New System.Drawing.Point(223, 91)
        Me.SchWednesdayChk.Name = "SchWednesdayChk"
        Me.SchWednesdayChk.Size = New System.Drawing.Size(83, 17)
        Me.SchWednesdayChk.TabIndex = 21
        Me.SchWednesdayChk.Text = "Wednesday"
        Me.SchWednesdayChk.UseVisualStyleBackColor = True
        '
        'SchMondayChk
        '
        Me.SchMondayChk.AutoSize = True
        Me.SchMondayChk.Enabled = False
        Me.SchMondayChk.Location = New System.Drawing.Point(129, 91)
        Me.SchMondayChk.Name = "SchMondayChk"
        Me.SchMondayChk.Size = New System.Drawing.Size(64, 17)
        Me.SchMondayChk.TabIndex = 19
        Me.SchMondayChk.Text = "Monday"
        Me.SchMondayChk.UseVisualStyleBackColor = True
        '
        'ScheduleMinCmbo
        '
        Me.ScheduleMinCmbo.Enabled = False
        Me.ScheduleMinCmbo.FormattingEnabled = True
        Me.ScheduleMinCmbo.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.ScheduleMinCmbo.Location = New System.Drawing.Point(221, 45)
        Me.ScheduleMinCmbo.Name = "ScheduleMinCmbo"
        Me.ScheduleMinCmbo.Size = New System.Drawing.Size(48, 21)
        Me.ScheduleMinCmbo.TabIndex = 16
        Me.ScheduleMinCmbo.Text = "00"
        '
        'ScheduleAmCmbo
        '
        Me.ScheduleAmCmbo.Enabled = False
        Me.ScheduleAmCmbo.FormattingEnabled = True
        Me.ScheduleAmCmbo.Items.AddRange(New Object() {"AM", "PM"})
        Me.ScheduleAmCmbo.Location = New System.Drawing.Point(275, 45)
        Me.ScheduleAmCmbo.Name = "ScheduleAmCmbo"
        Me.ScheduleAmCmbo.Size = New System.Drawing.Size(48, 21)
        Me.ScheduleAmCmbo.TabIndex = 17
        Me.ScheduleAmCmbo.Text = "AM"
        '
        'ScheduleHrCmbo
        '
        Me.ScheduleHrCmbo.Enabled = False
        Me.ScheduleHrCmbo.FormattingEnabled = True
        Me.ScheduleHrCmbo.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ScheduleHrCmbo.Location = New System.Drawing.Point(167, 45)
        Me.ScheduleHrCmbo.Name = "ScheduleHrCmbo"
        Me.ScheduleHrCmbo.Size = New System.Drawing.Size(48, 21)
        Me.ScheduleHrCmbo.TabIndex = 15
        Me.ScheduleHrCmbo.Text = "1"
        '
        'ScheduleEnforcementTypeLbl
        '
        Me.ScheduleEnforcementTypeLbl.AutoSize = True
        Me.ScheduleEnforcementTypeLbl.Enabled = False
        Me.ScheduleEnforcementTypeLbl.Location = New System.Drawing.Point(70, 121)
        Me.ScheduleEnforcementTypeLbl.Name = "ScheduleEnforcementTypeLbl"
        Me.ScheduleEnforcementTypeLbl.Size = New System.Drawing.Size(70, 13)
        Me.ScheduleEnforcementTypeLbl.TabIndex = 9
        Me.ScheduleEnforcementTypeLbl.Text = "Enforcement:"
        '
        'ScheduleEnforceCmbo
        '
        Me.ScheduleEnforceCmbo.Enabled = False
        Me.ScheduleEnforceCmbo.FormattingEnabled = True
        Me.ScheduleEnforceCmbo.Items.AddRange(New Object() {"LogOff", "Reboot", "PowerOff", "Force LogOff", "Force Reboot", "Force PowerOff", "Force Hibernate", "Force Suspend"})
        Me.ScheduleEnforceCmbo.Location = New System.Drawing.Point(73, 137)
        Me.ScheduleEnforceCmbo.Name = "ScheduleEnforceCmbo"
        Me.ScheduleEnforceCmbo.Size = New System.Drawing.Size(178, 21)
        Me.ScheduleEnforceCmbo.TabIndex = 25
        Me.ScheduleEnforceCmbo.Text = "Force LogOff"
        '
        'ScheduleLbl
        '
        Me.ScheduleLbl.AutoSize = True
        Me.ScheduleLbl.Enabled = False
        Me.ScheduleLbl.Location = New System.Drawing.Point(164, 20)
        Me.ScheduleLbl.Name = "ScheduleLbl"
        Me.ScheduleLbl.Size = New System.Drawing.Size(259, 13)
        Me.ScheduleLbl.TabIndex = 2
        Me.ScheduleLbl.Text = "Enter the specific time that an enforcement will occur:"
        '
        'ScheduleChk
        '
        Me.ScheduleChk.AutoSize = True
        Me.ScheduleChk.Location = New System.Drawing.Point(59, 19)
        Me.ScheduleChk.Name = "ScheduleChk"
        Me.ScheduleChk.Size = New System.Drawing.Size(68, 17)
        Me.ScheduleChk.TabIndex = 14
        Me.ScheduleChk.Text = "Enabled:"
        Me.ScheduleChk.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(21, 42)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(106, 105)
        Me.PictureBox7.TabIndex = 26
        Me.PictureBox7.TabStop = False
        '
        'TimeRestrictionGrp
        '
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeOpenSoundFolderBtn)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeStopSoundBtn)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeTestBtn)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeLoopChk)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeEnableSoundCmbo)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeEnableSoundChk)
        Me.TimeRestrictionGrp.Controls.Add(Me.EnforcementLbl)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeResEnforceCmbo)
        Me.TimeRestrictionGrp.Controls.Add(Me.HoursOptn)
        Me.TimeRestrictionGrp.Controls.Add(Me.MinutesOptn)
        Me.TimeRestrictionGrp.Controls.Add(Me.SecondsOptn)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeRestrictionCmbo)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeRestrictLbl)
        Me.TimeRestrictionGrp.Controls.Add(Me.TimeRestrictionChk)
        Me.TimeRestrictionGrp.Controls.Add(Me.PictureBox6)
        Me.TimeRestrictionGrp.Location = New System.Drawing.Point(13, 17)
        Me.TimeRestrictionGrp.Name = "TimeRestrictionGrp"
        Me.TimeRestrictionGrp.Size = New System.Drawing.Size(372, 234)
        Me.TimeRestrictionGrp.TabIndex = 0
        Me.TimeRestrictionGrp.TabStop = False
        Me.TimeRestrictionGrp.Text = "Time Restriction"
        '
        'TimeOpenSoundFolderBtn
        '
        Me.TimeOpenSoundFolderBtn.Enabled = False
        Me.TimeOpenSoundFolderBtn.Image = CType(resources.GetObject("TimeOpenSoundFolderBtn.Image"), System.Drawing.Image)
        Me.TimeOpenSoundFolderBtn.Location = New System.Drawing.Point(319, 187)
        Me.TimeOpenSoundFolderBtn.Name = "TimeOpenSoundFolderBtn"
        Me.TimeOpenSoundFolderBtn.Size = New System.Drawing.Size(27, 25)
        Me.TimeOpenSoundFolderBtn.TabIndex = 13
        Me.TimeOpenSoundFolderBtn.UseVisualStyleBackColor = True
        '
        'TimeStopSoundBtn
        '
        Me.TimeStopSoundBtn.Enabled = False
        Me.TimeStopSoundBtn.Image = CType(resources.GetObject("TimeStopSoundBtn.Image"), System.Drawing.Image)
        Me.TimeStopSoundBtn.Location = New System.Drawing.Point(295, 187)
        Me.TimeStopSoundBtn.Name = "TimeStopSoundBtn"
        Me.TimeStopSoundBtn.Size = New System.Drawing.Size(25, 25)
        Me.TimeStopSoundBtn.TabIndex = 12
        Me.TimeStopSoundBtn.UseVisualStyleBackColor = True
        '
        'TimeTestBtn
        '
        Me.TimeTestBtn.Enabled = False
        Me.TimeTestBtn.Image = CType(resources.GetObject("TimeTestBtn.Image"), System.Drawing.Image)
        Me.TimeTestBtn.Location = New System.Drawing.Point(271, 187)
        Me.TimeTestBtn.Name = "TimeTestBtn"
        Me.TimeTestBtn.Size = New System.Drawing.Size(25, 25)
        Me.TimeTestBtn.TabIndex = 11
        Me.TimeTestBtn.UseVisualStyleBackColor = True
        '
        'TimeLoopChk
        '
        Me.TimeLoopChk.AutoSize = True
        Me.TimeLoopChk.Enabled = False
        Me.TimeLoopChk.Location = New System.Drawing.Point(215, 165)
        Me.TimeLoopChk.Name = "TimeLoopChk"
        Me.TimeLoopChk.Size = New System.Drawing.Size(50, 17)
        Me.TimeLoopChk.TabIndex = 9
        Me.TimeLoopChk.Text = "Loo&p"
        Me.TimeLoopChk.UseVisualStyleBackColor = True
        '
        'TimeEnableSoundCmbo
        '
        Me.TimeEnableSoundCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeEnableSoundCmbo.Enabled = False
        Me.TimeEnableSoundCmbo.FormattingEnabled = True
        Me.TimeEnableSoundCmbo.Location = New System.Drawing.Point(83, 190)
        Me.TimeEnableSoundCmbo.Name = "TimeEnableSoundCmbo"
        Me.TimeEnableSoundCmbo.Size = New System.Drawing.Size(182, 21)
        Me.TimeEnableSoundCmbo.TabIndex = 10
        '
        'TimeEnableSoundChk
        '
        Me.TimeEnableSoundChk.AutoSize = True
        Me.TimeEnableSoundChk.Location = New System.Drawing.Point(108, 165)
        Me.TimeEnableSoundChk.Name = "TimeEnableSoundChk"
        Me.TimeEnableSoundChk.Size = New System.Drawing.Size(91, 17)
        Me.TimeEnableSoundChk.TabIndex = 8
        Me.TimeEnableSoundChk.Text = "Enable sound"
        Me.TimeEnableSoundChk.UseVisualStyleBackColor = True
        '
        'EnforcementLbl
        '
        Me.EnforcementLbl.AutoSize = True
        Me.EnforcementLbl.Enabled = False
        Me.EnforcementLbl.Location = New System.Drawing.Point(82, 118)
        Me.EnforcementLbl.Name = "EnforcementLbl"
        Me.EnforcementLbl.Size = New System.Drawing.Size(70, 13)
        Me.EnforcementLbl.TabIndex = 7
        Me.EnforcementLbl.Text = "Enforcement:"
        '
        'TimeResEnforceCmbo
        '
        Me.TimeResEnforceCmbo.Enabled = False
        Me.TimeResEnforceCmbo.FormattingEnabled = True
        Me.TimeResEnforceCmbo.Items.AddRange(New Object() {"LogOff", "Reboot", "PowerOff", "Force LogOff", "Force Reboot", "Force PowerOff", "Force Hibernate", "Force Suspend"})
        Me.TimeResEnforceCmbo.Location = New System.Drawing.Point(85, 134)
        Me.TimeResEnforceCmbo.Name = "TimeResEnforceCmbo"
        Me.TimeResEnforceCmbo.Size = New System.Drawing.Size(178, 21)
        Me.TimeResEnforceCmbo.TabIndex = 6
        Me.TimeResEnforceCmbo.Text = "Force LogOff"
        '
        'HoursOptn
        '
        Me.HoursOptn.AutoSize = True
        Me.HoursOptn.Enabled = False
        Me.HoursOptn.Location = New System.Drawing.Point(255, 107)
        Me.HoursOptn.Name = "HoursOptn"
        Me.HoursOptn.Size = New System.Drawing.Size(53, 17)
        Me.HoursOptn.TabIndex = 5
        Me.HoursOptn.TabStop = True
        Me.HoursOptn.Text = "Hours"
        Me.HoursOptn.UseVisualStyleBackColor = True
        '
        'MinutesOptn
        '
        Me.MinutesOptn.AutoSize = True
        Me.MinutesOptn.Checked = True
        Me.MinutesOptn.Enabled = False
        Me.MinutesOptn.Location = New System.Drawing.Point(255, 84)
        Me.MinutesOptn.Name = "MinutesOptn"
        Me.MinutesOptn.Size = New System.Drawing.Size(62, 17)
        Me.MinutesOptn.TabIndex = 4
        Me.MinutesOptn.TabStop = True
        Me.MinutesOptn.Text = "Minutes"
        Me.MinutesOptn.UseVisualStyleBackColor = True
        '
        'SecondsOptn
        '
        Me.SecondsOptn.AutoSize = True
        Me.SecondsOptn.Enabled = False
        Me.SecondsOptn.Location = New System.Drawing.Point(255, 61)
        Me.SecondsOptn.Name = "SecondsOptn"
        Me.SecondsOptn.Size = New System.Drawing.Size(67, 17)
        Me.SecondsOptn.TabIndex = 3
        Me.SecondsOptn.TabStop = True
        Me.SecondsOptn.Text = "Seconds"
        Me.SecondsOptn.UseVisualStyleBackColor = True
        '
        'TimeRestrictionCmbo
        '
        Me.TimeRestrictionCmbo.Enabled = False
        Me.TimeRestrictionCmbo.FormattingEnabled = True
        Me.TimeRestrictionCmbo.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.TimeRestrictionCmbo.Location = New System.Drawing.Point(120, 80)
        Me.TimeRestrictionCmbo.Name = "TimeRestrictionCmbo"
        Me.TimeRestrictionCmbo.Size = New System.Drawing.Size(94, 21)
        Me.TimeRestrictionCmbo.TabIndex = 2
        Me.TimeRestrictionCmbo.Text = "15"
        '
        'TimeRestrictLbl
        '
        Me.TimeRestrictLbl.AutoSize = True
        Me.TimeRestrictLbl.Enabled = False
        Me.TimeRestrictLbl.Location = New System.Drawing.Point(82, 45)
        Me.TimeRestrictLbl.Name = "TimeRestrictLbl"
        Me.TimeRestrictLbl.Size = New System.Drawing.Size(270, 13)
        Me.TimeRestrictLbl.TabIndex = 1
        Me.TimeRestrictLbl.Text = "Enter the amount of time the user has until enforcement:"
        '
        'TimeRestrictionChk
        '
        Me.TimeRestrictionChk.AutoSize = True
        Me.TimeRestrictionChk.Location = New System.Drawing.Point(81, 20)
        Me.TimeRestrictionChk.Name = "TimeRestrictionChk"
        Me.TimeRestrictionChk.Size = New System.Drawing.Size(68, 17)
        Me.TimeRestrictionChk.TabIndex = 0
        Me.TimeRestrictionChk.Text = "Enabled:"
        Me.TimeRestrictionChk.UseVisualStyleBackColor = True
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(6, 46)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(110, 74)
        Me.PictureBox6.TabIndex = 14
        Me.PictureBox6.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SecurityGrp)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(852, 261)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Security"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'SecurityGrp
        '
        Me.SecurityGrp.Controls.Add(Me.SuspendHibGrp)
        Me.SecurityGrp.Controls.Add(Me.SecurityStuffGrp2)
        Me.SecurityGrp.Controls.Add(Me.SendStuffGrp)
        Me.SecurityGrp.Controls.Add(Me.AllowADInfoChk)
        Me.SecurityGrp.Controls.Add(Me.PictureBox2)
        Me.SecurityGrp.Location = New System.Drawing.Point(3, 10)
        Me.SecurityGrp.Name = "SecurityGrp"
        Me.SecurityGrp.Size = New System.Drawing.Size(829, 237)
        Me.SecurityGrp.TabIndex = 0
        Me.SecurityGrp.TabStop = False
        Me.SecurityGrp.Text = "Security"
        '
        'SuspendHibGrp
        '
        Me.SuspendHibGrp.Controls.Add(Me.AfterClientAwakesEnforce)
        Me.SuspendHibGrp.Controls.Add(Me.SuspendRemoveConnectionOptn2)
        Me.SuspendHibGrp.Controls.Add(Me.SuspendRemoveConnectionOptn1)
        Me.SuspendHibGrp.Location = New System.Drawing.Point(137, 125)
        Me.SuspendHibGrp.Name = "SuspendHibGrp"
        Me.SuspendHibGrp.Size = New System.Drawing.Size(673, 102)
        Me.SuspendHibGrp.TabIndex = 10
        Me.SuspendHibGrp.TabStop = False
        Me.SuspendHibGrp.Text = "Suspend/Hibernate Mode Settings"
        '
        'AfterClientAwakesEnforce
        '
        Me.AfterClientAwakesEnforce.AutoSize = True
        Me.AfterClientAwakesEnforce.Checked = True
        Me.AfterClientAwakesEnforce.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AfterClientAwakesEnforce.Location = New System.Drawing.Point(77, 42)
        Me.AfterClientAwakesEnforce.Name = "AfterClientAwakesEnforce"
        Me.AfterClientAwakesEnforce.Size = New System.Drawing.Size(217, 17)
        Me.AfterClientAwakesEnforce.TabIndex = 7
        Me.AfterClientAwakesEnforce.Text = "After client awakes, enforce if necessary"
        Me.AfterClientAwakesEnforce.UseVisualStyleBackColor = True
        '
        'SuspendRemoveConnectionOptn2
        '
        Me.SuspendRemoveConnectionOptn2.AutoSize = True
        Me.SuspendRemoveConnectionOptn2.Location = New System.Drawing.Point(49, 69)
        Me.SuspendRemoveConnectionOptn2.Name = "SuspendRemoveConnectionOptn2"
        Me.SuspendRemoveConnectionOptn2.Size = New System.Drawing.Size(375, 17)
        Me.SuspendRemoveConnectionOptn2.TabIndex = 8
        Me.SuspendRemoveConnectionOptn2.Text = "Place client connection in a dormant mode prior to suspending/hibernating"
        Me.SuspendRemoveConnectionOptn2.UseVisualStyleBackColor = True
        '
        'SuspendRemoveConnectionOptn1
        '
        Me.SuspendRemoveConnectionOptn1.AutoSize = True
        Me.SuspendRemoveConnectionOptn1.Checked = True
        Me.SuspendRemoveConnectionOptn1.Location = New System.Drawing.Point(49, 19)
        Me.SuspendRemoveConnectionOptn1.Name = "SuspendRemoveConnectionOptn1"
        Me.SuspendRemoveConnectionOptn1.Size = New System.Drawing.Size(368, 17)
        Me.SuspendRemoveConnectionOptn1.TabIndex = 6
        Me.SuspendRemoveConnectionOptn1.TabStop = True
        Me.SuspendRemoveConnectionOptn1.Text = "Remove client connection to Limit Logins prior to suspending/hibernating"
        Me.SuspendRemoveConnectionOptn1.UseVisualStyleBackColor = True
        '
        'SecurityStuffGrp2
        '
        Me.SecurityStuffGrp2.Controls.Add(Me.AllowSuspendChk)
        Me.SecurityStuffGrp2.Controls.Add(Me.EnableLockoutScrnChk)
        Me.SecurityStuffGrp2.Controls.Add(Me.SystrayChk)
        Me.SecurityStuffGrp2.Location = New System.Drawing.Point(137, 19)
        Me.SecurityStuffGrp2.Name = "SecurityStuffGrp2"
        Me.SecurityStuffGrp2.Size = New System.Drawing.Size(331, 100)
        Me.SecurityStuffGrp2.TabIndex = 9
        Me.SecurityStuffGrp2.TabStop = False
        '
        'AllowSuspendChk
        '
        Me.AllowSuspendChk.AutoSize = True
        Me.AllowSuspendChk.Location = New System.Drawing.Point(49, 65)
        Me.AllowSuspendChk.Name = "AllowSuspendChk"
        Me.AllowSuspendChk.Size = New System.Drawing.Size(229, 17)
        Me.AllowSuspendChk.TabIndex = 2
        Me.AllowSuspendChk.Text = "Allow user to send suspend/hibernate/lock"
        Me.AllowSuspendChk.UseVisualStyleBackColor = True
        '
        'EnableLockoutScrnChk
        '
        Me.EnableLockoutScrnChk.AutoSize = True
        Me.EnableLockoutScrnChk.Location = New System.Drawing.Point(49, 42)
        Me.EnableLockoutScrnChk.Name = "EnableLockoutScrnChk"
        Me.EnableLockoutScrnChk.Size = New System.Drawing.Size(192, 17)
        Me.EnableLockoutScrnChk.TabIndex = 1
        Me.EnableLockoutScrnChk.Text = "Enable background lockout screen"
        Me.EnableLockoutScrnChk.UseVisualStyleBackColor = True
        '
        'SystrayChk
        '
        Me.SystrayChk.Image = CType(resources.GetObject("SystrayChk.Image"), System.Drawing.Image)
        Me.SystrayChk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SystrayChk.Location = New System.Drawing.Point(49, 9)
        Me.SystrayChk.Name = "SystrayChk"
        Me.SystrayChk.Size = New System.Drawing.Size(276, 36)
        Me.SystrayChk.TabIndex = 0
        Me.SystrayChk.Text = "Disable client icon in the system tray"
        Me.SystrayChk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SystrayChk.UseVisualStyleBackColor = True
        '
        'SendStuffGrp
        '
        Me.SendStuffGrp.Controls.Add(Me.AllowSendLogOffChk)
        Me.SendStuffGrp.Controls.Add(Me.AllowSendShutdownChk)
        Me.SendStuffGrp.Controls.Add(Me.AllowSendRestartChk)
        Me.SendStuffGrp.Location = New System.Drawing.Point(474, 19)
        Me.SendStuffGrp.Name = "SendStuffGrp"
        Me.SendStuffGrp.Size = New System.Drawing.Size(336, 100)
        Me.SendStuffGrp.TabIndex = 8
        Me.SendStuffGrp.TabStop = False
        '
        'AllowSendLogOffChk
        '
        Me.AllowSendLogOffChk.Image = CType(resources.GetObject("AllowSendLogOffChk.Image"), System.Drawing.Image)
        Me.AllowSendLogOffChk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AllowSendLogOffChk.Location = New System.Drawing.Point(22, 14)
        Me.AllowSendLogOffChk.Name = "AllowSendLogOffChk"
        Me.AllowSendLogOffChk.Size = New System.Drawing.Size(308, 27)
        Me.AllowSendLogOffChk.TabIndex = 3
        Me.AllowSendLogOffChk.Text = "Allow user to send a logoff command"
        Me.AllowSendLogOffChk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AllowSendLogOffChk.UseVisualStyleBackColor = True
        '
        'AllowSendShutdownChk
        '
        Me.AllowSendShutdownChk.Image = CType(resources.GetObject("AllowSendShutdownChk.Image"), System.Drawing.Image)
        Me.AllowSendShutdownChk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AllowSendShutdownChk.Location = New System.Drawing.Point(22, 59)
        Me.AllowSendShutdownChk.Name = "AllowSendShutdownChk"
        Me.AllowSendShutdownChk.Size = New System.Drawing.Size(308, 28)
        Me.AllowSendShutdownChk.TabIndex = 4
        Me.AllowSendShutdownChk.Text = "Allow user to send a shutdown command"
        Me.AllowSendShutdownChk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AllowSendShutdownChk.UseVisualStyleBackColor = True
        '
        'AllowSendRestartChk
        '
        Me.AllowSendRestartChk.Image = CType(resources.GetObject("AllowSendRestartChk.Image"), System.Drawing.Image)
        Me.AllowSendRestartChk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AllowSendRestartChk.Location = New System.Drawing.Point(22, 36)
        Me.AllowSendRestartChk.Name = "AllowSendRestartChk"
        Me.AllowSendRestartChk.Size = New System.Drawing.Size(308, 29)
        Me.AllowSendRestartChk.TabIndex = 5
        Me.AllowSendRestartChk.Text = "Allow user to send a restart command"
        Me.AllowSendRestartChk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AllowSendRestartChk.UseVisualStyleBackColor = True
        '
        'AllowADInfoChk
        '
        Me.AllowADInfoChk.AutoSize = True
        Me.AllowADInfoChk.Location = New System.Drawing.Point(474, 185)
        Me.AllowADInfoChk.Name = "AllowADInfoChk"
        Me.AllowADInfoChk.Size = New System.Drawing.Size(244, 17)
        Me.AllowADInfoChk.TabIndex = 5
        Me.AllowADInfoChk.Text = "Allow user to view Active Directory Information"
        Me.AllowADInfoChk.UseVisualStyleBackColor = True
        Me.AllowADInfoChk.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(194, 208)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.EmailServerInfoGrp)
        Me.TabPage5.Controls.Add(Me.EmailSettingsGrp)
        Me.TabPage5.ImageIndex = 4
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(852, 261)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Email"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'EmailServerInfoGrp
        '
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailToData)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailAuthData)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailFromData)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailServerData)
        Me.EmailServerInfoGrp.Controls.Add(Me.ToEmailLbl)
        Me.EmailServerInfoGrp.Controls.Add(Me.FromEmailLbl)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailAuthLbl)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailServerLbl)
        Me.EmailServerInfoGrp.Controls.Add(Me.ChangeEmailServerBtn)
        Me.EmailServerInfoGrp.Controls.Add(Me.EmailServerInfoLbl)
        Me.EmailServerInfoGrp.Controls.Add(Me.PictureBox13)
        Me.EmailServerInfoGrp.Location = New System.Drawing.Point(3, 3)
        Me.EmailServerInfoGrp.Name = "EmailServerInfoGrp"
        Me.EmailServerInfoGrp.Size = New System.Drawing.Size(393, 255)
        Me.EmailServerInfoGrp.TabIndex = 1
        Me.EmailServerInfoGrp.TabStop = False
        Me.EmailServerInfoGrp.Text = "Email Server Info"
        '
        'EmailToData
        '
        Me.EmailToData.AutoSize = True
        Me.EmailToData.Location = New System.Drawing.Point(147, 100)
        Me.EmailToData.Name = "EmailToData"
        Me.EmailToData.Size = New System.Drawing.Size(87, 13)
        Me.EmailToData.TabIndex = 9
        Me.EmailToData.Text = "Not Currently Set"
        '
        'EmailAuthData
        '
        Me.EmailAuthData.AutoSize = True
        Me.EmailAuthData.Location = New System.Drawing.Point(147, 138)
        Me.EmailAuthData.Name = "EmailAuthData"
        Me.EmailAuthData.Size = New System.Drawing.Size(87, 13)
        Me.EmailAuthData.TabIndex = 8
        Me.EmailAuthData.Text = "Not Currently Set"
        '
        'EmailFromData
        '
        Me.EmailFromData.AutoSize = True
        Me.EmailFromData.Location = New System.Drawing.Point(147, 119)
        Me.EmailFromData.Name = "EmailFromData"
        Me.EmailFromData.Size = New System.Drawing.Size(87, 13)
        Me.EmailFromData.TabIndex = 7
        Me.EmailFromData.Text = "Not Currently Set"
        '
        'EmailServerData
        '
        Me.EmailServerData.AutoSize = True
        Me.EmailServerData.Location = New System.Drawing.Point(147, 81)
        Me.EmailServerData.Name = "EmailServerData"
        Me.EmailServerData.Size = New System.Drawing.Size(87, 13)
        Me.EmailServerData.TabIndex = 6
        Me.EmailServerData.Text = "Not Currently Set"
        '
        'ToEmailLbl
        '
        Me.ToEmailLbl.Location = New System.Drawing.Point(53, 100)
        Me.ToEmailLbl.Name = "ToEmailLbl"
        Me.ToEmailLbl.Size = New System.Drawing.Size(88, 17)
        Me.ToEmailLbl.TabIndex = 5
        Me.ToEmailLbl.Text = "To:"
        Me.ToEmailLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FromEmailLbl
        '
        Me.FromEmailLbl.Location = New System.Drawing.Point(53, 119)
        Me.FromEmailLbl.Name = "FromEmailLbl"
        Me.FromEmailLbl.Size = New System.Drawing.Size(88, 13)
        Me.FromEmailLbl.TabIndex = 4
        Me.FromEmailLbl.Text = "From:"
        Me.FromEmailLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EmailAuthLbl
        '
        Me.EmailAuthLbl.Location = New System.Drawing.Point(32, 138)
        Me.EmailAuthLbl.Name = "EmailAuthLbl"
        Me.EmailAuthLbl.Size = New System.Drawing.Size(109, 19)
        Me.EmailAuthLbl.TabIndex = 3
        Me.EmailAuthLbl.Text = "Send Authenticated:"
        Me.EmailAuthLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EmailServerLbl
        '
        Me.EmailServerLbl.Location = New System.Drawing.Point(50, 81)
        Me.EmailServerLbl.Name = "EmailServerLbl"
        Me.EmailServerLbl.Size = New System.Drawing.Size(91, 16)
        Me.EmailServerLbl.TabIndex = 2
        Me.EmailServerLbl.Text = "Server:"
        Me.EmailServerLbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ChangeEmailServerBtn
        '
        Me.ChangeEmailServerBtn.Location = New System.Drawing.Point(150, 165)
        Me.ChangeEmailServerBtn.Name = "ChangeEmailServerBtn"
        Me.ChangeEmailServerBtn.Size = New System.Drawing.Size(113, 27)
        Me.ChangeEmailServerBtn.TabIndex = 0
        Me.ChangeEmailServerBtn.Text = "Edit Settings"
        Me.ChangeEmailServerBtn.UseVisualStyleBackColor = True
        '
        'EmailServerInfoLbl
        '
        Me.EmailServerInfoLbl.Location = New System.Drawing.Point(39, 45)
        Me.EmailServerInfoLbl.Name = "EmailServerInfoLbl"
        Me.EmailServerInfoLbl.Size = New System.Drawing.Size(329, 41)
        Me.EmailServerInfoLbl.TabIndex = 0
        Me.EmailServerInfoLbl.Text = "The email server settings are set globally.  Change the email server by clicking " & _
            "the button below, or use the edit menu."
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(42, 158)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(130, 91)
        Me.PictureBox13.TabIndex = 10
        Me.PictureBox13.TabStop = False
        '
        'EmailSettingsGrp
        '
        Me.EmailSettingsGrp.Controls.Add(Me.EmailOpt2Chk)
        Me.EmailSettingsGrp.Controls.Add(Me.EmailOpt3Chk)
        Me.EmailSettingsGrp.Controls.Add(Me.EmailOpt4Chk)
        Me.EmailSettingsGrp.Controls.Add(Me.EmailOpt5Chk)
        Me.EmailSettingsGrp.Controls.Add(Me.EmailOpt1Chk)
        Me.EmailSettingsGrp.Controls.Add(Me.PictureBox3)
        Me.EmailSettingsGrp.Location = New System.Drawing.Point(402, 3)
        Me.EmailSettingsGrp.Name = "EmailSettingsGrp"
        Me.EmailSettingsGrp.Size = New System.Drawing.Size(445, 255)
        Me.EmailSettingsGrp.TabIndex = 0
        Me.EmailSettingsGrp.TabStop = False
        Me.EmailSettingsGrp.Text = "Email Settings"
        '
        'EmailOpt2Chk
        '
        Me.EmailOpt2Chk.AutoSize = True
        Me.EmailOpt2Chk.Location = New System.Drawing.Point(73, 67)
        Me.EmailOpt2Chk.Name = "EmailOpt2Chk"
        Me.EmailOpt2Chk.Size = New System.Drawing.Size(203, 17)
        Me.EmailOpt2Chk.TabIndex = 2
        Me.EmailOpt2Chk.Text = "Send an email when the user logs &out"
        Me.EmailOpt2Chk.UseVisualStyleBackColor = True
        '
        'EmailOpt3Chk
        '
        Me.EmailOpt3Chk.AutoSize = True
        Me.EmailOpt3Chk.Location = New System.Drawing.Point(73, 90)
        Me.EmailOpt3Chk.Name = "EmailOpt3Chk"
        Me.EmailOpt3Chk.Size = New System.Drawing.Size(257, 17)
        Me.EmailOpt3Chk.TabIndex = 3
        Me.EmailOpt3Chk.Text = "Send an email when the limit has been ex&ceeded"
        Me.EmailOpt3Chk.UseVisualStyleBackColor = True
        '
        'EmailOpt4Chk
        '
        Me.EmailOpt4Chk.AutoSize = True
        Me.EmailOpt4Chk.Location = New System.Drawing.Point(73, 113)
        Me.EmailOpt4Chk.Name = "EmailOpt4Chk"
        Me.EmailOpt4Chk.Size = New System.Drawing.Size(307, 17)
        Me.EmailOpt4Chk.TabIndex = 4
        Me.EmailOpt4Chk.Text = "Send an email when the &time restriction has been exceeded"
        Me.EmailOpt4Chk.UseVisualStyleBackColor = True
        '
        'EmailOpt5Chk
        '
        Me.EmailOpt5Chk.AutoSize = True
        Me.EmailOpt5Chk.Location = New System.Drawing.Point(73, 136)
        Me.EmailOpt5Chk.Name = "EmailOpt5Chk"
        Me.EmailOpt5Chk.Size = New System.Drawing.Size(296, 17)
        Me.EmailOpt5Chk.TabIndex = 5
        Me.EmailOpt5Chk.Text = "Send an email when the specified time has been &reached"
        Me.EmailOpt5Chk.UseVisualStyleBackColor = True
        '
        'EmailOpt1Chk
        '
        Me.EmailOpt1Chk.AutoSize = True
        Me.EmailOpt1Chk.Location = New System.Drawing.Point(73, 44)
        Me.EmailOpt1Chk.Name = "EmailOpt1Chk"
        Me.EmailOpt1Chk.Size = New System.Drawing.Size(196, 17)
        Me.EmailOpt1Chk.TabIndex = 1
        Me.EmailOpt1Chk.Text = "Send an email when the user logs &in"
        Me.EmailOpt1Chk.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(35, 156)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(108, 93)
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.LogFilesGrp)
        Me.TabPage6.Controls.Add(Me.ToolStrip5)
        Me.TabPage6.ImageIndex = 5
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(852, 261)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Log Files"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'LogFilesGrp
        '
        Me.LogFilesGrp.Controls.Add(Me.NoOfLogs)
        Me.LogFilesGrp.Controls.Add(Me.LogEntriesData)
    End Sub
End Class
