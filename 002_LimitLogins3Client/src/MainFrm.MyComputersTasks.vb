Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ' Tray menu Tasks: each action for all of my computers except this one, or including it.
    Private Sub AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("LogOff", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItemNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItemNEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("LogOff", "All")
    End Sub

    Private Sub AllOfMyComputersBesidesThisOneToolStripMenuItemNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersBesidesThisOneToolStripMenuItemNEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Reboot", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItem1NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItem1NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Reboot", "All")
    End Sub

    Private Sub AllOfMyComputersBesidesThisOneToolStripMenuItem1NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersBesidesThisOneToolStripMenuItem1NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("PowerOff", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItem2NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItem2NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("PowerOff", "All")
    End Sub

    Private Sub AllOfMyComputersBesidesThisOneToolStripMenuItem2NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersBesidesThisOneToolStripMenuItem2NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Suspend", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItem3NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItem3NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Suspend", "All")
    End Sub

    Private Sub AllOfMyComputersBesidesThisOneToolStripMenuItem3NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersBesidesThisOneToolStripMenuItem3NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Hibernate", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItem4NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItem4NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Hibernate", "All")
    End Sub

    Private Sub AllOfMyComputersExceptThisOneToolStripMenuItemNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersExceptThisOneToolStripMenuItemNEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Lock", "AllExcept")
    End Sub

    Private Sub AllOfMyComputersINCLUDINGThisOneToolStripMenuItem5NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllOfMyComputersINCLUDINGThisOneToolStripMenuItem5NEW.Click
        FileFolderInOut.CreateRemoteEnforcementByComputerName("Lock", "All")
    End Sub

    Private Sub RemoteRestartBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRestartBtn3.Click
        If MsgBox("Are you sure you want to remotely restart the selected computer(s)?", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            For Each selectedComputer As ListViewItem In ComputersLst.SelectedItems
                FileFolderInOut.CreateRemoteEnforcement("Reboot", selectedComputer.Text)
            Next
        End If
    End Sub

    Private Sub RemoteShutdownBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteShutdownBtn3.Click
        If MsgBox("Are you sure you want to remotely shutdown the selected computer(s)?", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
            For Each selectedComputer As ListViewItem In ComputersLst.SelectedItems
                FileFolderInOut.CreateRemoteEnforcement("PowerOff", selectedComputer.Text)
            Next
        End If
    End Sub

    Private Sub RefreshLoggedInComputersBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshLoggedInComputersBtn3.Click
        FileFolderInOut.FindComputerConnections()
    End Sub

    ' Started at load when the logins are exceeded; the mail goes a few seconds after the logon
    ' mail, whose Email.txt SendEmail.exe must have read by then.
    Private Sub DelayEmailSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelayEmailSend.Tick
        DelayEmailCount += 1
        If DelayEmailCount >= 10 Then
            DelayEmailSend.Stop()
            DelayEmailCount = 0
            FileFolderInOut.SendEmail("The user " & UserNameData.Text & " has exceeded the logins allowed.", _
                "The user " & UserNameData.Text & " has logged into " & ComputerNameData.Text & " and has " & CurrentLoginsData.Text & " logins of " & LoginsAllowedData.Text & " allowed. (" & Now() & ")")
        End If
    End Sub

End Class
