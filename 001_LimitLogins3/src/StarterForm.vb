''' <summary>
''' The hidden main form: the licence gate. A registered copy goes on to setup or Form1; a trial
''' opens Register. Closing it ends the program.
''' </summary>
Public Class StarterForm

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
