''' <summary>
''' Edits the outgoing e-mail settings in a dialog. On load it copies the server, sender, recipient
''' and authentication flag from Form1. It then reads the encrypted sign-in from the MySQL email
''' table or from Email.ini, and decrypts it into the fields. Saving copies every field onto the
''' Wizard, then runs SaveEmailSettings followed by LoadEmailSettings, so the store is written
''' before Form1 is refreshed. The authentication checkbox decides whether the user name and
''' password boxes can be edited.
''' </summary>
Public Class EmailSetup

    Private Sub EmailServerData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailServerData.Enter
        ' Only the exact placeholder server text is cleared on focus, so the user types over it.
        ' Any other text, such as a loaded server, is kept.
        If EmailServerData.Text = "smtp.mail.com" Then
            EmailServerData.Text = ""
        End If
    End Sub

    Private Sub EmailSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSaveBtn.Click
        ' The dialog stays open after saving; Form1 shows what was saved. SaveEmailSettings reads
        ' the Wizard's e-mail fields, which have the same names, so they take this dialog's values.
        With Wizard
            .EmailServerData.Text = EmailServerData.Text
            .EmailSenderData.Text = EmailSenderData.Text
            .EmailRecipientData.Text = EmailRecipientData.Text
            .SendAuthenticatedChk.Checked = SendAuthenticatedChk.Checked
            .UserNameData.Text = UserNameData.Text
            .PasswordData.Text = PasswordData.Text
        End With
        FileFolderInOut.SaveEmailSettings()
        ' Reloading after the save puts the newly stored values on Form1, which EmailSetup_Load
        ' reads the next time the dialog opens.
        FileFolderInOut.LoadEmailSettings()
    End Sub

    ''' <summary>
    ''' Shows the saved settings: what LoadEmailSettings put on Form1, and the sign-in from the same store.
    ''' </summary>
    Private Sub EmailSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When Form1 shows the not-set text or nothing, the dialog keeps its designer defaults and
        ' no sign-in is read.
        If Form1.EmailServerData.Text = Form1.langNotCurrentlySet Or Form1.EmailServerData.Text = "" Then Exit Sub
        Try
            EmailServerData.Text = Form1.EmailServerData.Text
            EmailSenderData.Text = Form1.EmailFromData.Text
            EmailRecipientData.Text = Form1.EmailToData.Text
            ' The label text is implicitly converted to Boolean. "True" or "False" convert, while
            ' non-Boolean, non-numeric text throws and is caught below.
            SendAuthenticatedChk.Checked = Form1.EmailAuthData.Text
            Dim Saved() As String
            ' The sign-in comes from the database when CheckIfDB is True, otherwise from the ini
            ' file under Form1's directory.
            If CheckIfDB() = True Then
                Dim Conn As New Global.MySql.Data.MySqlClient.MySqlConnection(MySQL.LoadDBSettings())
                Conn.Open()
                Dim rdr As Global.MySql.Data.MySqlClient.MySqlDataReader = New Global.MySql.Data.MySqlClient.MySqlCommand("SELECT * FROM email", Conn).ExecuteReader
                ' Each row read overwrites Saved, so with several rows the last one wins.
                ' Zero-based columns 5 and 6 hold the user name and password.
                While rdr.Read
                    Saved = New String() {rdr.GetString(5), rdr.GetString(6)}
                End While
                Conn.Close()
            Else
                Saved = New String() {ReadLine(Form1.DirectoryData.Text & "\Ini\Email\Email.ini", 5), ReadLine(Form1.DirectoryData.Text & "\Ini\Email\Email.ini", 6)}
            End If
            ' The same passphrase decrypts both values. Any failure jumps to the Catch, leaving
            ' the remaining fields unchanged.
            UserNameData.Text = Crypto.Decrypt(Saved(0), "CHANGE_ME_CRYPTO_PASSPHRASE")
            PasswordData.Text = Crypto.Decrypt(Saved(1), "CHANGE_ME_CRYPTO_PASSPHRASE")
        Catch ex As Exception
            ' Errors are only logged, so the dialog still opens with whatever was filled in before
            ' the failure.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Closing drops edits not yet saved, since only EmailSaveBtn_Click writes them.
        Me.Close()
    End Sub

    Private Sub SendAuthenticatedChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendAuthenticatedChk.CheckedChanged
        ' The two separate checks make Enabled follow Checked in both directions.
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

    ''' <summary>
    ''' Typing has no immediate effect; field values are used only when Save copies them to the
    ''' Wizard.
    ''' </summary>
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
