<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddSubServer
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
        Me.AddServerBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.StatusLbl = New System.Windows.Forms.Label
        Me.SubServerGrps = New System.Windows.Forms.GroupBox
        Me.NameOfSubData = New System.Windows.Forms.TextBox
        Me.NameOfSubLbl = New System.Windows.Forms.Label
        Me.ServerShareData = New System.Windows.Forms.TextBox
        Me.ServerShareLbl = New System.Windows.Forms.Label
        Me.DomainNameGrp = New System.Windows.Forms.GroupBox
        Me.DomainNameData = New System.Windows.Forms.Label
        Me.DomainNameLbl = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SubServerGrps.SuspendLayout()
        Me.DomainNameGrp.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AddServerBtn
        '
        Me.AddServerBtn.Location = New System.Drawing.Point(145, 207)
        Me.AddServerBtn.Name = "AddServerBtn"
        Me.AddServerBtn.Size = New System.Drawing.Size(102, 29)
        Me.AddServerBtn.TabIndex = 2
        Me.AddServerBtn.Text = "&Add Server"
        Me.AddServerBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(253, 206)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(102, 29)
        Me.CancelBtn.TabIndex = 3
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'StatusLbl
        '
        Me.StatusLbl.AutoSize = True
        Me.StatusLbl.BackColor = System.Drawing.Color.Transparent
        Me.StatusLbl.Location = New System.Drawing.Point(361, 223)
        Me.StatusLbl.Name = "StatusLbl"
        Me.StatusLbl.Size = New System.Drawing.Size(10, 13)
        Me.StatusLbl.TabIndex = 10
        Me.StatusLbl.Text = "."
        Me.StatusLbl.Visible = False
        '
        'SubServerGrps
        '
        Me.SubServerGrps.BackColor = System.Drawing.Color.Transparent
        Me.SubServerGrps.Controls.Add(Me.NameOfSubData)
        Me.SubServerGrps.Controls.Add(Me.NameOfSubLbl)
        Me.SubServerGrps.Controls.Add(Me.ServerShareData)
        Me.SubServerGrps.Controls.Add(Me.ServerShareLbl)
        Me.SubServerGrps.Location = New System.Drawing.Point(145, 71)
        Me.SubServerGrps.Name = "SubServerGrps"
        Me.SubServerGrps.Size = New System.Drawing.Size(452, 130)
        Me.SubServerGrps.TabIndex = 11
        Me.SubServerGrps.TabStop = False
        '
        'NameOfSubData
        '
        Me.NameOfSubData.Location = New System.Drawing.Point(60, 39)
        Me.NameOfSubData.Name = "NameOfSubData"
        Me.NameOfSubData.Size = New System.Drawing.Size(336, 20)
        Me.NameOfSubData.TabIndex = 0
        '
        'NameOfSubLbl
        '
        Me.NameOfSubLbl.AutoSize = True
        Me.NameOfSubLbl.Location = New System.Drawing.Point(57, 23)
        Me.NameOfSubLbl.Name = "NameOfSubLbl"
        Me.NameOfSubLbl.Size = New System.Drawing.Size(94, 13)
        Me.NameOfSubLbl.TabIndex = 12
        Me.NameOfSubLbl.Text = "Sub-Server Name:"
        '
        'ServerShareData
        '
        Me.ServerShareData.Location = New System.Drawing.Point(60, 88)
        Me.ServerShareData.Name = "ServerShareData"
        Me.ServerShareData.Size = New System.Drawing.Size(336, 20)
        Me.ServerShareData.TabIndex = 1
        '
        'ServerShareLbl
        '
        Me.ServerShareLbl.AutoSize = True
        Me.ServerShareLbl.Location = New System.Drawing.Point(57, 72)
        Me.ServerShareLbl.Name = "ServerShareLbl"
        Me.ServerShareLbl.Size = New System.Drawing.Size(256, 13)
        Me.ServerShareLbl.TabIndex = 10
        Me.ServerShareLbl.Text = "New Server Share - UNC Path (ex. \\server1\share):"
        '
        'DomainNameGrp
        '
        Me.DomainNameGrp.BackColor = System.Drawing.Color.Transparent
        Me.DomainNameGrp.Controls.Add(Me.DomainNameData)
        Me.DomainNameGrp.Controls.Add(Me.DomainNameLbl)
        Me.DomainNameGrp.Location = New System.Drawing.Point(145, 12)
        Me.DomainNameGrp.Name = "DomainNameGrp"
        Me.DomainNameGrp.Size = New System.Drawing.Size(452, 53)
        Me.DomainNameGrp.TabIndex = 12
        Me.DomainNameGrp.TabStop = False
        '
        'DomainNameData
        '
        Me.DomainNameData.AutoSize = True
        Me.DomainNameData.Location = New System.Drawing.Point(150, 27)
        Me.DomainNameData.Name = "DomainNameData"
        Me.DomainNameData.Size = New System.Drawing.Size(70, 13)
        Me.DomainNameData.TabIndex = 7
        Me.DomainNameData.Text = "Example.com"
        '
        'DomainNameLbl
        '
        Me.DomainNameLbl.Location = New System.Drawing.Point(6, 22)
        Me.DomainNameLbl.Name = "DomainNameLbl"
        Me.DomainNameLbl.Size = New System.Drawing.Size(138, 23)
        Me.DomainNameLbl.TabIndex = 6
        Me.DomainNameLbl.Text = "Domain  Name:"
        Me.DomainNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.PC_Workstation
        Me.PictureBox1.Location = New System.Drawing.Point(15, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(249, 217)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'AddSubServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(610, 239)
        Me.Controls.Add(Me.DomainNameGrp)
        Me.Controls.Add(Me.SubServerGrps)
        Me.Controls.Add(Me.StatusLbl)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.AddServerBtn)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "AddSubServer"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add a Sub Server"
        Me.SubServerGrps.ResumeLayout(False)
        Me.SubServerGrps.PerformLayout()
        Me.DomainNameGrp.ResumeLayout(False)
        Me.DomainNameGrp.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AddServerBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents StatusLbl As System.Windows.Forms.Label
    Friend WithEvents SubServerGrps As System.Windows.Forms.GroupBox
    Friend WithEvents NameOfSubData As System.Windows.Forms.TextBox
    Friend WithEvents NameOfSubLbl As System.Windows.Forms.Label
    Friend WithEvents ServerShareData As System.Windows.Forms.TextBox
    Friend WithEvents ServerShareLbl As System.Windows.Forms.Label
    Friend WithEvents DomainNameGrp As System.Windows.Forms.GroupBox
    Friend WithEvents DomainNameData As System.Windows.Forms.Label
    Friend WithEvents DomainNameLbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
