''' <summary>
''' The hidden main form: the licence gate. A registered copy goes on to setup or Form1; a trial
''' opens Register. Closing it ends the program.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class StarterForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.ClientSize = New System.Drawing.Size(0, 0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.ShowInTaskbar = False
        Me.Opacity = 0
        Me.Text = "Limit Logins"
    End Sub

    Private Sub StarterForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If TrialOrRetail() = "Retail" Then
            CheckIfSetupYet()
        Else
            Register.Show()
        End If
    End Sub

    Private Sub StarterForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Hide()
    End Sub
End Class
