<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CasPol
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
        Me.MessageLbl = New System.Windows.Forms.Label
        Me.OKBtn = New System.Windows.Forms.Button
        Me.MessagePicture = New System.Windows.Forms.PictureBox
        CType(Me.MessagePicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageLbl
        '
        Me.MessageLbl.BackColor = System.Drawing.Color.Transparent
        Me.MessageLbl.Location = New System.Drawing.Point(74, 22)
        Me.MessageLbl.Name = "MessageLbl"
        Me.MessageLbl.Size = New System.Drawing.Size(401, 101)
        Me.MessageLbl.TabIndex = 5
        Me.MessageLbl.Text = "Message"
        '
        'OKBtn
        '
        Me.OKBtn.Image = My.Resources.Resources.Symbol_Check
        Me.OKBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OKBtn.Location = New System.Drawing.Point(195, 117)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(107, 37)
        Me.OKBtn.TabIndex = 4
        Me.OKBtn.Text = "&OK"
        Me.OKBtn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OKBtn.UseVisualStyleBackColor = True
        '
        'MessagePicture
        '
        Me.MessagePicture.BackColor = System.Drawing.Color.Transparent
        Me.MessagePicture.Image = My.Resources.Resources.Symbol_Information1
        Me.MessagePicture.Location = New System.Drawing.Point(10, 22)
        Me.MessagePicture.Name = "MessagePicture"
        Me.MessagePicture.Size = New System.Drawing.Size(71, 78)
        Me.MessagePicture.TabIndex = 6
        Me.MessagePicture.TabStop = False
        '
        'CasPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.MainFormGradient
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(485, 166)
        Me.Controls.Add(Me.MessageLbl)
        Me.Controls.Add(Me.OKBtn)
        Me.Controls.Add(Me.MessagePicture)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "CasPol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CasPol"
        Me.TopMost = True
        CType(Me.MessagePicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MessageLbl As System.Windows.Forms.Label
    Friend WithEvents OKBtn As System.Windows.Forms.Button
    Friend WithEvents MessagePicture As System.Windows.Forms.PictureBox
End Class
