' Works out how recently a computer checked in, and saves or loads email notification settings.
' The settings go either to a MySQL email table or to an encrypted Email.ini file. CheckIfDB picks
' the storage for both saving and loading, so both must run in the same mode to find each other's
' data. SaveEmailSettings reads values from the Wizard form, and LoadEmailSettings fills the Form1
' email fields, showing Form1.langNotCurrentlySet when nothing is stored.
Imports System.IO
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    ''' <summary>
    ''' Returns 0 when the last check-in is inside the reload window, 1 when it is between the
    ''' reload and stale windows, and 2 when it is past the stale window. It returns 3 when
    ''' ConnectInt is zero or reloading is disabled. On an exception it logs the error and returns
    ''' Nothing.
    ''' </summary>
    Function CheckForStaleConnection(ByVal strComputer As String, ByVal ConnectInt As Integer, ByVal ReloadSettingsEnabled As Boolean, ByVal DateLastCheckedIn As DateTime)

        Try

            Dim IsStale As Integer = 3
            Dim ReloadInterval As Integer = 3
            Const StaleInterval As Integer = 6
            Dim tmpDateDifference As TimeSpan

            ' Both windows are in seconds, worked out from the connect interval plus 120 and then
            ' raised to a minimum. For ConnectInt 30, reload 210 becomes 300 and stale 300 becomes
            ' 600. For ConnectInt 100 they are 420 and 720, so an elapsed 500 seconds gives 1.
            ReloadInterval = ReloadInterval * ConnectInt + 120
            Dim tmpStaleInterval As Integer = StaleInterval * ConnectInt + 120

            If ReloadInterval < 300 Then
                ReloadInterval = 300
            End If

            If tmpStaleInterval < 600 Then
                tmpStaleInterval = 600
            End If

            ' Now is local time, so DateLastCheckedIn must also be local. A future date gives a
            ' negative span, which falls into the reload case.
            tmpDateDifference = Now.Subtract(DateLastCheckedIn)

            'reloading
            If tmpDateDifference.TotalSeconds < ReloadInterval Then
                IsStale = 0
            End If

            'stale
            If tmpDateDifference.TotalSeconds > ReloadInterval And tmpDateDifference.TotalSeconds < tmpStaleInterval Then
                IsStale = 1
            End If

            'paused
            If tmpDateDifference.TotalSeconds > ReloadInterval And tmpDateDifference.TotalSeconds > tmpStaleInterval Then
                IsStale = 2
            End If

            'no connection
            If ConnectInt = 0 Then
                IsStale = 3
            End If

            If ReloadSettingsEnabled = False Then
                IsStale = 3
            End If

            Return IsStale

        Catch ex As Exception

            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        Finally

        End Try
    End Function

    Function SaveEmailSettings()

        ' The table is kept at one settings row: it inserts when the table is empty, otherwise the
        ' UPDATE has no WHERE and rewrites every row. The username and password are encrypted
        ' before escaping, and the Checked flag is stored as its True or False text.
        If CheckIfDB() = True Then
            If MySQL.MySQLCountRowsInQuery("SELECT * FROM email") = 0 Then
                ' The leading null fills the first column, so LoadEmailSettings reads server,
                ' sender, recipient and flag from columns 1 to 4.
                MySQL.MySQLupdateRecord("INSERT INTO email VALUES (null,'" & MySqlHelper.EscapeString(Wizard.EmailServerData.Text) & "','" & MySqlHelper.EscapeString(Wizard.EmailSenderData.Text) & "','" & MySqlHelper.EscapeString(Wizard.EmailRecipientData.Text) & "','" & Wizard.SendAuthenticatedChk.Checked & "','" & MySqlHelper.EscapeString(Crypto.Encrypt(Wizard.UserNameData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE")) & "','" & MySqlHelper.EscapeString(Crypto.Encrypt(Wizard.PasswordData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE")) & "')")
            Else
                MySQL.MySQLupdateRecord("UPDATE email SET DBEmailServer='" & MySqlHelper.EscapeString(Wizard.EmailServerData.Text) & "', DBEmailSender='" & MySqlHelper.EscapeString(Wizard.EmailSenderData.Text) & "', DBEmailRecipient='" & MySqlHelper.EscapeString(Wizard.EmailRecipientData.Text) & "', DBSendAuthenticated='" & Wizard.SendAuthenticatedChk.Checked & "', DBUserName='" & MySqlHelper.EscapeString(Crypto.Encrypt(Wizard.UserNameData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE")) & "', DBPassword='" & MySqlHelper.EscapeString(Crypto.Encrypt(Wizard.PasswordData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE")) & "'")
            End If
        Else
            Try
                Dim file1 As Object = New System.IO.StreamWriter(Form1.DirectoryData.Text & "\Ini\Email\" & "Email.ini")
                file1.WriteLine(Crypto.Encrypt(Wizard.EmailServerData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.WriteLine(Crypto.Encrypt(Wizard.EmailSenderData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.WriteLine(Crypto.Encrypt(Wizard.EmailRecipientData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.WriteLine(Crypto.Encrypt(Wizard.SendAuthenticatedChk.Checked, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.WriteLine(Crypto.Encrypt(Wizard.UserNameData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.WriteLine(Crypto.Encrypt(Wizard.PasswordData.Text, "CHANGE_ME_CRYPTO_PASSPHRASE"))
                file1.Close()
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        End If

        Return Nothing
    End Function
    Function LoadEmailSettings()

        ' The database branch is outside the Try, so connection or query errors reach the caller
        ' instead of WriteErrorLog.
        If CheckIfDB() = True Then
            If MySQL.MySQLCountRowsInQuery("SELECT * FROM email") > 0 Then
                Dim QueryString As String = ("SELECT * FROM email")
                Dim tmpMysqlConn As MySqlConnection
                Dim tmpMysqlCmd As MySqlCommand
                tmpMysqlConn = New MySqlConnection(MySQL.LoadDBSettings())
                tmpMysqlCmd = New MySqlCommand(QueryString, tmpMysqlConn)
                tmpMysqlConn.Open()
                Dim tmpMysqlReader As MySqlDataReader = tmpMysqlCmd.ExecuteReader

                ' Each row overwrites the fields, so when there are several rows the last one read
                ' wins.
                While tmpMysqlReader.Read
                    Form1.EmailServerData.Text = tmpMysqlReader.GetString(1)
                    Form1.EmailFromData.Text = tmpMysqlReader.GetString(2)
                    Form1.EmailToData.Text = tmpMysqlReader.GetString(3)
                    ' Column 4 holds the authenticated flag, so EmailAuthData shows its True or
                    ' False text. The username and password columns are not loaded.
                    Form1.EmailAuthData.Text = tmpMysqlReader.GetString(4)
                End While
                tmpMysqlReader.Close()
                tmpMysqlConn.Close()
            Else
                Form1.EmailServerData.Text = Form1.langNotCurrentlySet
                Form1.EmailToData.Text = Form1.langNotCurrentlySet
                Form1.EmailFromData.Text = Form1.langNotCurrentlySet
                Form1.EmailAuthData.Text = Form1.langNotCurrentlySet
            End If
        Else
            Try
                If System.IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Email\" & "Email.ini") = True Then
                    Dim file1 As Object
                    file1 = New System.IO.StreamReader(Form1.DirectoryData.Text & "\Ini\Email\" & "Email.ini")
                    Dim i As Integer
                    Dim line As String = file1.ReadLine
                    ' Lines are counted from 1. Only the first four are shown, and the later
                    ' lines, the encrypted username and password, are read and ignored.
                    Do While Not line Is Nothing
                        i = i + 1
                        If i = 1 Then Form1.EmailServerData.Text = Crypto.Decrypt(line, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        If i = 2 Then Form1.EmailFromData.Text = Crypto.Decrypt(line, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        If i = 3 Then Form1.EmailToData.Text = Crypto.Decrypt(line, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        If i = 4 Then Form1.EmailAuthData.Text = Crypto.Decrypt(line, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        line = file1.ReadLine
                    Loop
                    file1.Close()
                Else
                    ' A missing file shows the not-set text in all four fields, the same as the
                    ' empty-table case.
                    Form1.EmailServerData.Text = Form1.langNotCurrentlySet
                    Form1.EmailToData.Text = Form1.langNotCurrentlySet
                    Form1.EmailFromData.Text = Form1.langNotCurrentlySet
                    Form1.EmailAuthData.Text = Form1.langNotCurrentlySet
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        End If

        Return Nothing

    End Function

End Module
