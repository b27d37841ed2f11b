<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Message
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UserWhoSentLbl = New System.Windows.Forms.Label
        Me.UserWhoSentData = New System.Windows.Forms.Label
        Me.FromComputerLbl = New System.Windows.Forms.Label
        Me.FromComputerData = New System.Windows.Forms.Label
        Me.LastMessageTimeLbl = New System.Windows.Forms.Label
        Me.LastMessageTimeData = New System.Windows.Forms.Label
        Me.MessageTxt = New System.Windows.Forms.TextBox
        Me.ReplyBtn = New System.Windows.Forms.Button
        Me.CloseBtn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'UserWhoSentLbl
        '
        Me.UserWhoSentLbl.AutoSize = True
        Me.UserWhoSentLbl.Location = New System.Drawing.Point(12, 12)
        Me.UserWhoSentLbl.Name = "UserWhoSentLbl"
        Me.UserWhoSentLbl.Size = New System.Drawing.Size(100, 13)
        Me.UserWhoSentLbl.Text = "From User:"
        '
        'UserWhoSentData
        '
        Me.UserWhoSentData.AutoSize = True
        Me.UserWhoSentData.Location = New System.Drawing.Point(118, 12)
        Me.UserWhoSentData.Name = "UserWhoSentData"
        Me.UserWhoSentData.Size = New System.Drawing.Size(250, 13)
        '
        'FromComputerLbl
        '
        Me.FromComputerLbl.AutoSize = True
        Me.FromComputerLbl.Location = New System.Drawing.Point(12, 30)
        Me.FromComputerLbl.Name = "FromComputerLbl"
        Me.FromComputerLbl.Size = New System.Drawing.Size(100, 13)
        Me.FromComputerLbl.Text = "From Computer:"
        '
        'FromComputerData
        '
        Me.FromComputerData.AutoSize = True
        Me.FromComputerData.Location = New System.Drawing.Point(118, 30)
        Me.FromComputerData.Name = "FromComputerData"
        Me.FromComputerData.Size = New System.Drawing.Size(250, 13)
        '
        'LastMessageTimeLbl
        '
        Me.LastMessageTimeLbl.AutoSize = True
        Me.LastMessageTimeLbl.Location = New System.Drawing.Point(12, 48)
        Me.LastMessageTimeLbl.Name = "LastMessageTimeLbl"
        Me.LastMessageTimeLbl.Size = New System.Drawing.Size(100, 13)
        Me.LastMessageTimeLbl.Text = "Sent:"
        '
        'LastMessageTimeData
        '
        Me.LastMessageTimeData.AutoSize = True
        Me.LastMessageTimeData.Location = New System.Drawing.Point(118, 48)
        Me.LastMessageTimeData.Name = "LastMessageTimeData"
        Me.LastMessageTimeData.Size = New System.Drawing.Size(250, 13)
        '
        'MessageTxt
        '
        Me.MessageTxt.Location = New System.Drawing.Point(12, 70)
        Me.MessageTxt.Multiline = True
        Me.MessageTxt.Name = "MessageTxt"
        Me.MessageTxt.ReadOnly = True
        Me.MessageTxt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessageTxt.Size = New System.Drawing.Size(356, 120)
        '
        'ReplyBtn
        '
        Me.ReplyBtn.Enabled = False
        Me.ReplyBtn.Location = New System.Drawing.Point(212, 200)
        Me.ReplyBtn.Name = "ReplyBtn"
        Me.ReplyBtn.Size = New System.Drawing.Size(75, 25)
        Me.ReplyBtn.Text = "&Reply"
        '
        'CloseBtn
        '
        Me.CloseBtn.Location = New System.Drawing.Point(293, 200)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(75, 25)
        Me.CloseBtn.Text = "&Close"
        '
        'Message
        '
        Me.AcceptButton = Me.CloseBtn
        Me.ClientSize = New System.Drawing.Size(380, 235)
        Me.Controls.Add(Me.UserWhoSentLbl)
        Me.Controls.Add(Me.UserWhoSentData)
        Me.Controls.Add(Me.FromComputerLbl)
        Me.Controls.Add(Me.FromComputerData)
        Me.Controls.Add(Me.LastMessageTimeLbl)
        Me.Controls.Add(Me.LastMessageTimeData)
        Me.Controls.Add(Me.MessageTxt)
        Me.Controls.Add(Me.ReplyBtn)
        Me.Controls.Add(Me.CloseBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Message"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Limit Logins - Message"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserWhoSentLbl As System.Windows.Forms.Label
    Friend WithEvents UserWhoSentData As System.Windows.Forms.Label
    Friend WithEvents FromComputerLbl As System.Windows.Forms.Label
    Friend WithEvents FromComputerData As System.Windows.Forms.Label
    Friend WithEvents LastMessageTimeLbl As System.Windows.Forms.Label
    Friend WithEvents LastMessageTimeData As System.Windows.Forms.Label
    Friend WithEvents MessageTxt As System.Windows.Forms.TextBox
    Friend WithEvents ReplyBtn As System.Windows.Forms.Button
    Friend WithEvents CloseBtn As System.Windows.Forms.Button
End Class
