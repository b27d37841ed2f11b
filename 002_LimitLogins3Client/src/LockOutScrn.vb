''' <summary>
''' Covers the screen with a maximized form that starts almost fully transparent and grows more
''' opaque on each timer tick. Clicking it brings the Enforcement form back to the top.
''' </summary>
Public Class LockOutScrn

    Private Sub LockOutScrn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Puts Enforcement above this overlay again so it stays reachable.
        Enforcement.TopMost = True
    End Sub

    Private Sub LockOutScrn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load


        Me.WindowState = FormWindowState.Maximized

        Me.Opacity = 0.01

    End Sub


    Private Sub ReActiveScreenTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReActiveScreenTmr.Tick

        Me.Opacity = Me.Opacity + 0.05

        ' Starting at 0.01 and adding 0.05 per tick, opacity passes 0.8 after about sixteen ticks.
        If Me.Opacity > 0.8 Then

            ReActiveScreenTmr.Enabled = False

        End If

    End Sub

End Class
