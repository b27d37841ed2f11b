''' <summary>
''' Works like LockOutScrn, but first places the form on the primary monitor before maximizing and
''' fading it in.
''' </summary>
Public Class LockOutScrn2

    Private Sub LockOutScrn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Enforcement.TopMost = True
    End Sub

    Private Sub LockOutScrn2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim Screen As Windows.Forms.Screen

        ' Stops at the primary screen so Screen keeps that entry for the bounds below.
        For Each Screen In Windows.Forms.Screen.AllScreens
            If Screen.Primary = True Then Exit For
        Next

        ' Moving the bounds first makes the maximize happen on the primary monitor.
        Me.Bounds = Screen.Bounds

        Me.WindowState = FormWindowState.Maximized

        Me.Opacity = 0.01

    End Sub

    Private Sub ReActiveScreenTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReActiveScreenTmr.Tick

        Me.Opacity = Me.Opacity + 0.05

        If Me.Opacity > 0.8 Then

            ReActiveScreenTmr.Enabled = False

        End If

    End Sub

    Private Sub LockPic_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        ' Does the same as clicking the form itself.
        Enforcement.TopMost = True
    End Sub
End Class
