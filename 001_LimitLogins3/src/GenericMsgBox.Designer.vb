<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenericMsgBox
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
        Me.OKBtn = New System.Windows.Forms.Button
        Me.MessageLbl = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.MessagePicture = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OKBtn
        '
        Me.OKBtn.Image = My.Resources.Resources.Symbol_Check
        Me.OKBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OKBtn.Location = New System.Drawing.Point(197, 108)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(107, 37)
        Me.OKBtn.TabIndex = 0
        Me.OKBtn.Text = "&OK"
        Me.OKBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OKBtn.UseVisualStyleBackColor = True
        '
        'MessageLbl
        '
        Me.MessageLbl.BackColor = System.Drawing.Color.Transparent
        Me.MessageLbl.Location = New System.Drawing.Point(76, 27)
        Me.MessageLbl.Name = "MessageLbl"
        Me.MessageLbl.Size = New System.Drawing.Size(401, 78)
        Me.MessageLbl.TabIndex = 1
        Me.MessageLbl.Text = "Message"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(71, -199)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(116, 98)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'MessagePicture
        '
        Me.MessagePicture.BackColor = System.Drawing.Color.Transparent
        Me.MessagePicture.Image = My.Resources.Resources.Symbol_Information1
        Me.MessagePicture.Location = New System.Drawing.Point(12, 27)
        Me.MessagePicture.Name = "MessagePicture"
        Me.MessagePicture.Size = New System.Drawing.Size(71, 78)
        Me.MessagePicture.TabIndex = 3
        Me.MessagePicture.TabStop = False
        '
        'GenericMsgBox
        '
        Me.AcceptButton = Me.OKBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(504, 156)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MessageLbl)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.MessagePicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GenericMsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Limit Logins"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OKBtn As System.Windows.Forms.Button
    Friend WithEvents MessageLbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MessagePicture As System.Windows.Forms.PictureBox
End Class
