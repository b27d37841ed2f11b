''' <summary>
''' Dialog for the alert e-mail settings. Saving happens only through the Save button.
''' </summary>
Public Class EmailSetup

    Private Sub EmailServerData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailServerData.Enter
        ' Clears the field only while it still holds the designer's sample server name, so a value
        ' the user typed survives re-entering the field.
        If EmailServerData.Text = "smtp.mail.com" Then
            EmailServerData.Text = ""
        End If
    End Sub

    Private Sub EmailSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSaveBtn.Click
        ' The dialog stays open after saving.
        FileFolderInOut.SaveEmailSettings()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Closes without saving, so edits since the last Save are discarded.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the user name and password fields enabled exactly when the box is checked. The
    ''' designer starts both disabled and the box unchecked, so they agree from the start.
    ''' </summary>
    Private Sub SendAuthenticatedChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendAuthenticatedChk.CheckedChanged
        If SendAuthenticatedChk.Checked = True Then
            UserNameData.Enabled = True
            PasswordData.Enabled = True
        End If

        If SendAuthenticatedChk.Checked = False Then
            UserNameData.Enabled = False
            PasswordData.Enabled = False
        End If
    End Sub


    Private Sub EmailServerLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailServerLbl.Click

    End Sub

    Private Sub EmailServerData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailServerData.TextChanged

    End Sub

    Private Sub SenderEmailLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SenderEmailLbl.Click

    End Sub

    Private Sub EmailSenderData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSenderData.TextChanged

    End Sub

    Private Sub EmailRecipientLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailRecipientLbl.Click

    End Sub

    Private Sub EmailRecipientData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailRecipientData.TextChanged

    End Sub

    Private Sub Usernamelbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Usernamelbl.Click

    End Sub

    Private Sub UserNameData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameData.TextChanged

    End Sub

    Private Sub PasswordLbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordLbl.Click

    End Sub

    Private Sub PasswordData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordData.TextChanged

    End Sub
End Class
