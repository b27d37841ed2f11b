<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestrictUsers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RestrictUsers))
        Me.GroupCmbo = New System.Windows.Forms.ComboBox
        Me.GroupLbl = New System.Windows.Forms.Label
        Me.RightsLbl = New System.Windows.Forms.Label
        Me.RightsCmbo = New System.Windows.Forms.ComboBox
        Me.AssignedRightsLst = New System.Windows.Forms.ListView
        Me.AssignedRightsLbl = New System.Windows.Forms.Label
        Me.AddBtn = New System.Windows.Forms.Button
        Me.RemoveBtn = New System.Windows.Forms.Button
        Me.ExplainLbl = New System.Windows.Forms.Label
        Me.DomainLbl = New System.Windows.Forms.Label
        Me.DomainData = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SaveBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.ApplyBtn = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupCmbo
        '
        Me.GroupCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GroupCmbo.FormattingEnabled = True
        Me.GroupCmbo.Location = New System.Drawing.Point(259, 78)
        Me.GroupCmbo.Name = "GroupCmbo"
        Me.GroupCmbo.Size = New System.Drawing.Size(217, 21)
        Me.GroupCmbo.Sorted = True
        Me.GroupCmbo.TabIndex = 0
        '
        'GroupLbl
        '
        Me.GroupLbl.AutoSize = True
        Me.GroupLbl.BackColor = System.Drawing.Color.Transparent
        Me.GroupLbl.Location = New System.Drawing.Point(256, 62)
        Me.GroupLbl.Name = "GroupLbl"
        Me.GroupLbl.Size = New System.Drawing.Size(39, 13)
        Me.GroupLbl.TabIndex = 1
        Me.GroupLbl.Text = "Group:"
        '
        'RightsLbl
        '
        Me.RightsLbl.AutoSize = True
        Me.RightsLbl.BackColor = System.Drawing.Color.Transparent
        Me.RightsLbl.Location = New System.Drawing.Point(20, 111)
        Me.RightsLbl.Name = "RightsLbl"
        Me.RightsLbl.Size = New System.Drawing.Size(60, 13)
        Me.RightsLbl.TabIndex = 3
        Me.RightsLbl.Text = "Permission:"
        '
        'RightsCmbo
        '
        Me.RightsCmbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RightsCmbo.FormattingEnabled = True
        Me.RightsCmbo.Items.AddRange(New Object() {"Read Only", "Full Control", "Save Settings Only", "Remote Commands Only", "Clear Connections Only"})
        Me.RightsCmbo.Location = New System.Drawing.Point(23, 127)
        Me.RightsCmbo.Name = "RightsCmbo"
        Me.RightsCmbo.Size = New System.Drawing.Size(272, 21)
        Me.RightsCmbo.TabIndex = 2
        '
        'AssignedRightsLst
        '
        Me.AssignedRightsLst.FullRowSelect = True
        Me.AssignedRightsLst.GridLines = True
        Me.AssignedRightsLst.Location = New System.Drawing.Point(23, 177)
        Me.AssignedRightsLst.Name = "AssignedRightsLst"
        Me.AssignedRightsLst.Size = New System.Drawing.Size(454, 151)
        Me.AssignedRightsLst.TabIndex = 4
        Me.AssignedRightsLst.UseCompatibleStateImageBehavior = False
        '
        'AssignedRightsLbl
        '
        Me.AssignedRightsLbl.AutoSize = True
        Me.AssignedRightsLbl.BackColor = System.Drawing.Color.Transparent
        Me.AssignedRightsLbl.Location = New System.Drawing.Point(20, 161)
        Me.AssignedRightsLbl.Name = "AssignedRightsLbl"
        Me.AssignedRightsLbl.Size = New System.Drawing.Size(86, 13)
        Me.AssignedRightsLbl.TabIndex = 5
        Me.AssignedRightsLbl.Text = "Assigned Rights:"
        '
        'AddBtn
        '
        Me.AddBtn.Image = Global.LimitLogins3.My.Resources.Resources.Add
        Me.AddBtn.Location = New System.Drawing.Point(306, 120)
        Me.AddBtn.Name = "AddBtn"
        Me.AddBtn.Size = New System.Drawing.Size(80, 32)
        Me.AddBtn.TabIndex = 6
        Me.AddBtn.Text = "Add"
        Me.AddBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddBtn.UseVisualStyleBackColor = True
        '
        'RemoveBtn
        '
        Me.RemoveBtn.Image = Global.LimitLogins3.My.Resources.Resources.delete
        Me.RemoveBtn.Location = New System.Drawing.Point(392, 120)
        Me.RemoveBtn.Name = "RemoveBtn"
        Me.RemoveBtn.Size = New System.Drawing.Size(85, 32)
        Me.RemoveBtn.TabIndex = 7
        Me.RemoveBtn.Text = "Remove"
        Me.RemoveBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RemoveBtn.UseVisualStyleBackColor = True
        '
        'ExplainLbl
        '
        Me.ExplainLbl.AutoSize = True
        Me.ExplainLbl.BackColor = System.Drawing.Color.Transparent
        Me.ExplainLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExplainLbl.Location = New System.Drawing.Point(80, 30)
        Me.ExplainLbl.Name = "ExplainLbl"
        Me.ExplainLbl.Size = New System.Drawing.Size(347, 13)
        Me.ExplainLbl.TabIndex = 8
        Me.ExplainLbl.Text = "Use this form to restrict access to the management console."
        '
        'DomainLbl
        '
        Me.DomainLbl.AutoSize = True
        Me.DomainLbl.BackColor = System.Drawing.Color.Transparent
        Me.DomainLbl.Location = New System.Drawing.Point(20, 62)
        Me.DomainLbl.Name = "DomainLbl"
        Me.DomainLbl.Size = New System.Drawing.Size(46, 13)
        Me.DomainLbl.TabIndex = 10
        Me.DomainLbl.Text = "Domain:"
        '
        'DomainData
        '
        Me.DomainData.Location = New System.Drawing.Point(23, 79)
        Me.DomainData.Name = "DomainData"
        Me.DomainData.Size = New System.Drawing.Size(195, 20)
        Me.DomainData.TabIndex = 11
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(224, 73)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 30)
        Me.Button1.TabIndex = 12
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(194, 334)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(88, 31)
        Me.SaveBtn.TabIndex = 13
        Me.SaveBtn.Text = "&OK"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(288, 334)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(89, 31)
        Me.CancelBtn.TabIndex = 14
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'ApplyBtn
        '
        Me.ApplyBtn.Enabled = False
        Me.ApplyBtn.Location = New System.Drawing.Point(383, 334)
        Me.ApplyBtn.Name = "ApplyBtn"
        Me.ApplyBtn.Size = New System.Drawing.Size(94, 31)
        Me.ApplyBtn.TabIndex = 15
        Me.ApplyBtn.Text = "&Apply"
        Me.ApplyBtn.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.LimitLogins3.My.Resources.Resources.User_Group_Business_Restricted1
        Me.PictureBox1.Location = New System.Drawing.Point(23, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 54)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'RestrictUsers
        '
        Me.AcceptButton = Me.SaveBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(503, 372)
        Me.Controls.Add(Me.ApplyBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DomainData)
        Me.Controls.Add(Me.DomainLbl)
        Me.Controls.Add(Me.ExplainLbl)
        Me.Controls.Add(Me.RemoveBtn)
        Me.Controls.Add(Me.AddBtn)
        Me.Controls.Add(Me.AssignedRightsLbl)
        Me.Controls.Add(Me.AssignedRightsLst)
        Me.Controls.Add(Me.RightsLbl)
        Me.Controls.Add(Me.RightsCmbo)
        Me.Controls.Add(Me.GroupLbl)
        Me.Controls.Add(Me.GroupCmbo)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RestrictUsers"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Group Restrictions"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupLbl As System.Windows.Forms.Label
    Friend WithEvents RightsLbl As System.Windows.Forms.Label
    Friend WithEvents RightsCmbo As System.Windows.Forms.ComboBox
    Friend WithEvents AssignedRightsLst As System.Windows.Forms.ListView
    Friend WithEvents AssignedRightsLbl As System.Windows.Forms.Label
    Friend WithEvents AddBtn As System.Windows.Forms.Button
    Friend WithEvents RemoveBtn As System.Windows.Forms.Button
    Friend WithEvents ExplainLbl As System.Windows.Forms.Label
    Friend WithEvents DomainLbl As System.Windows.Forms.Label
    Friend WithEvents DomainData As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents ApplyBtn As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
