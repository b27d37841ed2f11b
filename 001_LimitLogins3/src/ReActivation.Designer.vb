<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReActivation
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
        Me.ReActivationGrp = New System.Windows.Forms.GroupBox
        Me.ActivationCodeData = New System.Windows.Forms.TextBox
        Me.ActivationCodeLbl = New System.Windows.Forms.Label
        Me.RegisterBtn = New System.Windows.Forms.Button
        Me.CancelBtn = New System.Windows.Forms.Button
        Me.ExpirationDateGrp = New System.Windows.Forms.GroupBox
        Me.DateExpiresLbl = New System.Windows.Forms.Label
        Me.ReActivationGrp.SuspendLayout()
        Me.ExpirationDateGrp.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReActivationGrp
        '
        Me.ReActivationGrp.BackColor = System.Drawing.Color.Transparent
        Me.ReActivationGrp.Controls.Add(Me.ActivationCodeData)
        Me.ReActivationGrp.Controls.Add(Me.ActivationCodeLbl)
        Me.ReActivationGrp.Location = New System.Drawing.Point(12, 12)
        Me.ReActivationGrp.Name = "ReActivationGrp"
        Me.ReActivationGrp.Size = New System.Drawing.Size(441, 109)
        Me.ReActivationGrp.TabIndex = 0
        Me.ReActivationGrp.TabStop = False
        Me.ReActivationGrp.Text = "ReActivation"
        '
        'ActivationCodeData
        '
        Me.ActivationCodeData.Location = New System.Drawing.Point(24, 60)
        Me.ActivationCodeData.Name = "ActivationCodeData"
        Me.ActivationCodeData.Size = New System.Drawing.Size(390, 20)
        Me.ActivationCodeData.TabIndex = 0
        '
        'ActivationCodeLbl
        '
        Me.ActivationCodeLbl.AutoSize = True
        Me.ActivationCodeLbl.Location = New System.Drawing.Point(21, 44)
        Me.ActivationCodeLbl.Name = "ActivationCodeLbl"
        Me.ActivationCodeLbl.Size = New System.Drawing.Size(96, 13)
        Me.ActivationCodeLbl.TabIndex = 18
        Me.ActivationCodeLbl.Text = "ReActivation Code"
        '
        'RegisterBtn
        '
        Me.RegisterBtn.Location = New System.Drawing.Point(234, 148)
        Me.RegisterBtn.Name = "RegisterBtn"
        Me.RegisterBtn.Size = New System.Drawing.Size(93, 29)
        Me.RegisterBtn.TabIndex = 1
        Me.RegisterBtn.Text = "&Register"
        Me.RegisterBtn.UseVisualStyleBackColor = True
        '
        'CancelBtn
        '
        Me.CancelBtn.Location = New System.Drawing.Point(333, 148)
        Me.CancelBtn.Name = "CancelBtn"
        Me.CancelBtn.Size = New System.Drawing.Size(93, 29)
        Me.CancelBtn.TabIndex = 2
        Me.CancelBtn.Text = "&Cancel"
        Me.CancelBtn.UseVisualStyleBackColor = True
        '
        'ExpirationDateGrp
        '
        Me.ExpirationDateGrp.BackColor = System.Drawing.Color.Transparent
        Me.ExpirationDateGrp.Controls.Add(Me.DateExpiresLbl)
        Me.ExpirationDateGrp.Location = New System.Drawing.Point(12, 127)
        Me.ExpirationDateGrp.Name = "ExpirationDateGrp"
        Me.ExpirationDateGrp.Size = New System.Drawing.Size(178, 58)
        Me.ExpirationDateGrp.TabIndex = 19
        Me.ExpirationDateGrp.TabStop = False
        Me.ExpirationDateGrp.Text = "ReActivation Needed Before:"
        '
        'DateExpiresLbl
        '
        Me.DateExpiresLbl.Location = New System.Drawing.Point(6, 16)
        Me.DateExpiresLbl.Name = "DateExpiresLbl"
        Me.DateExpiresLbl.Size = New System.Drawing.Size(166, 39)
        Me.DateExpiresLbl.TabIndex = 0
        Me.DateExpiresLbl.Text = "DateExpires"
        Me.DateExpiresLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ReActivation
        '
        Me.AcceptButton = Me.CancelBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(475, 195)
        Me.Controls.Add(Me.ExpirationDateGrp)
        Me.Controls.Add(Me.CancelBtn)
        Me.Controls.Add(Me.ReActivationGrp)
        Me.Controls.Add(Me.RegisterBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ReActivation"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReActivation"
        Me.TopMost = True
        Me.ReActivationGrp.ResumeLayout(False)
        Me.ReActivationGrp.PerformLayout()
        Me.ExpirationDateGrp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReActivationGrp As System.Windows.Forms.GroupBox
    Friend WithEvents ActivationCodeData As System.Windows.Forms.TextBox
    Friend WithEvents ActivationCodeLbl As System.Windows.Forms.Label
    Friend WithEvents RegisterBtn As System.Windows.Forms.Button
    Friend WithEvents CancelBtn As System.Windows.Forms.Button
    Friend WithEvents ExpirationDateGrp As System.Windows.Forms.GroupBox
    Friend WithEvents DateExpiresLbl As System.Windows.Forms.Label
End Class
