<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddRemoteConnection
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
        Me.LocationLbl = New System.Windows.Forms.Label
        Me.RemoteConnectLocationData = New System.Windows.Forms.TextBox
        Me.LoadRemoteConnection = New System.Windows.Forms.OpenFileDialog
        Me.BrowseBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.OKBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LocationLbl
        '
        Me.LocationLbl.AutoSize = True
        Me.LocationLbl.BackColor = System.Drawing.Color.Transparent
        Me.LocationLbl.Location = New System.Drawing.Point(41, 32)
        Me.LocationLbl.Name = "LocationLbl"
        Me.LocationLbl.Size = New System.Drawing.Size(193, 13)
        Me.LocationLbl.TabIndex = 0
        Me.LocationLbl.Text = "Remote Connection Software Location:"
        '
        'RemoteConnectLocationData
        '
        Me.RemoteConnectLocationData.Location = New System.Drawing.Point(38, 53)
        Me.RemoteConnectLocationData.Name = "RemoteConnectLocationData"
        Me.RemoteConnectLocationData.Size = New System.Drawing.Size(296, 20)
        Me.RemoteConnectLocationData.TabIndex = 0
        '
        'LoadRemoteConnection
        '
        Me.LoadRemoteConnection.Filter = "(Executable - *.exe)|*.exe|All files (*.*)|*.* "
        '
        'BrowseBtn
        '
        Me.BrowseBtn.Location = New System.Drawing.Point(340, 49)
        Me.BrowseBtn.Name = "BrowseBtn"
        Me.BrowseBtn.Size = New System.Drawing.Size(99, 26)
        Me.BrowseBtn.TabIndex = 1
        Me.BrowseBtn.Text = "&Browse"
        Me.BrowseBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(325, 90)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(99, 26)
        Me.CancelBtn.TabIndex = 3
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'OKBtn
        '
        Me.OKBtn.Location = New System.Drawing.Point(220, 90)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(99, 26)
        Me.OKBtn.TabIndex = 2
        Me.OKBtn.Text = "&OK"
        Me.OKBtn.UseVisualStyleBackColor = True
        '
        'AddRemoteConnection
        '
        Me.AcceptButton = Me.CancelBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.LimitLogins3.My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(451, 128)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.BrowseBtn)
        Me.Controls.Add(Me.RemoteConnectLocationData)
        Me.Controls.Add(Me.LocationLbl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "AddRemoteConnection"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add a Remote Connection Link"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LocationLbl As System.Windows.Forms.Label
    Friend WithEvents RemoteConnectLocationData As System.Windows.Forms.TextBox
    Friend WithEvents LoadRemoteConnection As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BrowseBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents OKBtn As System.Windows.Forms.Button
End Class
