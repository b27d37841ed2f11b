' Delivers remote messages to this computer's user and prepares outgoing email, reading from a
' MySQL database when MySQL.CheckIfDB is True and from encrypted text files on the server share
' otherwise. RemoteMessage either opens the Message form with an optional sound or raises a tray
' balloon, and it removes records once they are shown. MainFrm.BalloonTipStop keeps a pending
' message from raising its balloon again while that flag stays True. LoadEmailSettings copies
' server, sender, recipient and credentials into MainFrm fields, and SendEmail reads those fields,
' so it must run first. Each routine writes failures to the error log and does not rethrow.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports System.IO
Imports System.Security
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text
Imports System.Security.Principal
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Partial Module FileFolderInOut
#Region "Remote client"
    ''' <summary>
    ''' Reads one pending message for this computer, from the remote table when a database is
    ''' configured or from the share's .rmt file otherwise. It returns no value. BalloonClicked
    ''' shows a database message that waits behind its balloon.
    ''' </summary>
    Public Function RemoteMessage(Optional ByVal BalloonClicked As Boolean = False)
        ' The two stores hold the same message fields in different orders. Here they are column
        ' positions in the remote table, and in the .rmt file they are line numbers, so a change
        ' to one layout does not carry over to the other.
        If MySQL.CheckIfDB = True Then

            ' The connection is created outside the Try so that the Finally block can still see it
            ' and close it after an exception.
            Dim cnMessages As MySqlConnection = New MySqlConnection(MySQL.LoadDBSettings())
            Dim cmdMessages As MySqlCommand
            Dim sSQLMessages As String
            Dim drMessages As MySqlDataReader

            Try
                sSQLMessages = "SELECT * FROM remote WHERE ComputerName=@ComputerName AND DomainName=@DomainName AND TypeOfRemote='RemoteMessage'"
                cmdMessages = New MySqlCommand(sSQLMessages, cnMessages)
                cmdMessages.Parameters.AddWithValue("@ComputerName", MainFrm.ComputerNameData.Text)
                cmdMessages.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)

                cnMessages.Open()
                drMessages = cmdMessages.ExecuteReader

                Dim SendNewMessageToUser As String
                Dim UserWhoSentIt As String
                Dim AllowReply As String
                Dim ComputerWhoSentIt As String
                Dim EnableSound As String
                Dim LoopSound As String
                Dim MsgSound As String
                Dim MessageMsg As String
                Dim DateString As String

                ' Every matching row is read, but each row overwrites the same variables, so only
                ' the last row's values reach the display. With no rows they all stay Nothing, and
                ' the IsNot Nothing tests below treat that as no message. The positional GetString
                ' calls tie this code to the remote table's column order.
                While drMessages.Read
                    SendNewMessageToUser = drMessages.GetString(7)
                    UserWhoSentIt = drMessages.GetString(2)
                    AllowReply = drMessages.GetString(6)
                    ComputerWhoSentIt = drMessages.GetString(2)
                    EnableSound = drMessages.GetString(8)
                    LoopSound = drMessages.GetString(9)
                    MsgSound = drMessages.GetString(11)
                    MessageMsg = drMessages.GetString(5)
                    DateString = drMessages.GetString(10)
                End While

                ' The reader and connection are closed before the delete below, because that
                ' delete goes through MySQL.MySQLupdateRecord and not through this connection.
                drMessages.Close()
                cnMessages.Close()

                ' A click on the balloon calls this again with BalloonClicked True. If a row
                ' exists, its stored flag is overridden so the message opens now. Example: a row
                ' whose column 7 holds "False" first raises a balloon, and the click call then
                ' shows the form and deletes the row.
                If BalloonClicked And SendNewMessageToUser IsNot Nothing Then SendNewMessageToUser = "True"
                ' The rows are deleted before the message is shown, so each message is consumed
                ' once even if showing it fails later. This removes every RemoteMessage row for
                ' this computer and domain, including rows read before the last one. If() turns
                ' Nothing into an empty string before escaping. As the share's .rmt, the rows
                ' stay while their balloon waits to be clicked.
                If SendNewMessageToUser = "True" Or MainFrm.str65MessageEnabled = False Then MySQL.MySQLupdateRecord("DELETE FROM remote WHERE ComputerName='" & MySqlHelper.EscapeString(If(MainFrm.ComputerNameData.Text, "")) & "' AND DomainName='" & MySqlHelper.EscapeString(If(MainFrm.str1DomainName, "")) & "' AND TypeOfRemote='RemoteMessage'")
                If SendNewMessageToUser = "True" Then
                    If MainFrm.str65MessageEnabled = True Then
                        Message.Show()

                        Message.UserWhoSentData.Text = UserWhoSentIt
                        Message.FromComputerData.Text = ComputerWhoSentIt
                        ' The sound settings of this message are copied into MainFrm before the
                        ' tests below, so these form-level settings now hold the values from the
                        ' last row read.
                        MainFrm.str61MessageEnableSoundChk = EnableSound
                        MainFrm.str63MessageLoopChk = LoopSound
                        MainFrm.str62MessageEnableSoundCmbo = MsgSound
                        Message.MessageTxt.Text = MessageMsg

                        If AllowReply = "True" Then
                            Message.ReplyBtn.Enabled = True
                        End If

                        Message.LastMessageTimeData.Text = DateString

                        Dim spSound As Media.SoundPlayer

                        If MainFrm.str61MessageEnableSoundChk = True Then
                            spSound = New Media.SoundPlayer
                            ' The sound file name comes from the message, so a name of Chime
                            ' resolves to Sounds\Chime.wav under the share. If that file is
                            ' missing, the message still shows, just without sound.
                            If File.Exists(MainFrm.ServerShareData.Text & "\Sounds\" & MainFrm.str62MessageEnableSoundCmbo & ".wav") Then
                                spSound.SoundLocation = MainFrm.ServerShareData.Text & "\Sounds\" & MainFrm.str62MessageEnableSoundCmbo & ".wav"
                                spSound.Load()
                                ' PlayLooping keeps playing after this routine returns. spSound is
                                ' local, so nothing here keeps a handle that could stop it.
                                If MainFrm.str63MessageLoopChk = True Then
                                    spSound.PlayLooping()
                                Else
                                    spSound.Play()
                                End If
                            End If
                        End If
                        If File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt") Then
                            File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt")
                        End If
                    End If
                ElseIf SendNewMessageToUser IsNot Nothing Then
                    If MainFrm.str65MessageEnabled = True Then
                        If MainFrm.BalloonTipStop = False Then
                            MainFrm.SysTrayIcon.BalloonTipTitle = "New Message Received"
                            MainFrm.SysTrayIcon.BalloonTipText = "You have a new message from " & UserWhoSentIt & "." & vbNewLine & vbNewLine & "(Click here to view)"
                            MainFrm.SysTrayIcon.ShowBalloonTip(0)
                            ' Setting this flag stops later calls from repeating the balloon for
                            ' the same pending message.
                            MainFrm.BalloonTipStop = True
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Err.Erl reports 0 here because the routine has no VB line labels. Err.Number and
                ' Err.Description reflect the exception just caught.
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                ' This covers the case where an exception left the connection open before the
                ' explicit Close above was reached.
                If cnMessages.State <> ConnectionState.Closed Then
                    cnMessages.Close()
                End If
            End Try
        Else
            Try
                Dim objReader As Object
                Dim strLine As String
                Dim intLineCount As Integer

                ' The file name is the prefix Message joined directly to the computer name, so
                ' computer PC01 reads Data\Remote\MessagePC01.rmt under the share.
                If File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt") Then
                    objReader = New StreamReader(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt")
                    strLine = objReader.ReadLine()
                    Dim SendNewMessageToUser As String
                    Dim UserWhoSentIt As String
                    Dim AllowReply As String
                    Dim ComputerWhoSentIt As String
                    Dim EnableSound As String
                    Dim LoopSound As String
                    Dim MsgSound As String
                    Dim MessageMsg As String
                    Dim DateString As String
                    Dim SendNewMessage As String
                    ' Each line is decrypted with the same key and matched to a field by its
                    ' position. Lines after the tenth are ignored, and a shorter file leaves the
                    ' later fields as Nothing.
                    Do Until strLine Is Nothing
                        intLineCount = intLineCount + 1
                        If intLineCount = 1 Then
                            ' Line order in the file: 1 flag, 2 sender, 3 computer, 4 reply
                            ' allowed, 5 date, 6 sound on, 7 loop, 8 sound name, 9 text, 10
                            ' show-now.
                            SendNewMessageToUser = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 2 Then
                            UserWhoSentIt = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 3 Then
                            ComputerWhoSentIt = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 4 Then
                            AllowReply = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 5 Then
                            DateString = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 6 Then
                            EnableSound = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 7 Then
                            LoopSound = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 8 Then
                            MsgSound = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 9 Then
                            MessageMsg = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        If intLineCount = 10 Then
                            SendNewMessage = Crypto.Decrypt(strLine, "ENCRYPTION_KEY_PLACEHOLDER")
                        End If
                        strLine = objReader.ReadLine()
                    Loop
                    ' The reader is closed before any File.Delete below, because an open
                    ' StreamReader keeps the file in use and the delete would fail.
                    objReader.Close()

                    If SendNewMessage = "True" Then
                        If SendNewMessageToUser = "M329J20218KWOIDJFEIWTL" Then
                            If MainFrm.str65MessageEnabled = True Then
                                Message.Show()
                                Message.UserWhoSentData.Text = UserWhoSentIt
                                Message.FromComputerData.Text = ComputerWhoSentIt
                                MainFrm.str61MessageEnableSoundChk = EnableSound
                                MainFrm.str63MessageLoopChk = LoopSound
                                MainFrm.str62MessageEnableSoundCmbo = MsgSound
                                Message.MessageTxt.Text = MessageMsg

                                If AllowReply = "True" Then
                                    Message.ReplyBtn.Enabled = True
                                End If

                                Message.LastMessageTimeData.Text = DateString

                                Dim spSound As Media.SoundPlayer

                                If MainFrm.str61MessageEnableSoundChk = True Then
                                    spSound = New Media.SoundPlayer
                                    If File.Exists(MainFrm.ServerShareData.Text & "\Sounds\" & MainFrm.str62MessageEnableSoundCmbo & ".wav") Then
                                        spSound.SoundLocation = MainFrm.ServerShareData.Text & "\Sounds\" & MainFrm.str62MessageEnableSoundCmbo & ".wav"
                                        spSound.Load()
                                        If MainFrm.str63MessageLoopChk = True Then
                                            spSound.PlayLooping()
                                        Else
                                            spSound.Play()
                                        End If
                                    End If
                                End If
                                ' The file is deleted only after the form is shown, which means
                                ' each file-based message is consumed once.
                                If File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt") Then
                                    File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt")
                                End If
                            End If
                        End If
                    Else
                        ' When messaging is disabled, the .rmt file is deleted unshown. This way a
                        ' disabled client discards incoming messages and does not keep rereading
                        ' them.
                        If MainFrm.str65MessageEnabled = True Then
                            If MainFrm.BalloonTipStop = False Then
                                MainFrm.SysTrayIcon.BalloonTipTitle = "New Message Received"
                                MainFrm.SysTrayIcon.BalloonTipText = "You have a new message from " & UserWhoSentIt & "." & vbNewLine & vbNewLine & "(Click here to view)"
                                MainFrm.SysTrayIcon.ShowBalloonTip(0)
                                MainFrm.BalloonTipStop = True
                            End If
                        Else
                            If File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt") Then
                                File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\Message" & MainFrm.ComputerNameData.Text & ".rmt")
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        End If
    End Function

    ''' <summary>
    ''' Fills MainFrm.EmailServer, EmailSender, EmailRecipient, SendEmailAuthenticated,
    ''' EmailUserName and EmailPassword from the email table or from Email.ini on the share. It
    ''' returns no value. If there is no row or no file, the fields keep whatever values they
    ''' already had.
    ''' </summary>
    Public Function LoadEmailSettings()
        If MySQL.CheckIfDB = True Then

            Dim cnEmailSettings As MySqlConnection = New MySqlConnection(MySQL.LoadDBSettings())
            Dim cmdEmailSettings As MySqlCommand
            Dim sSQLEmailSettings As String
            Dim drEmailSettings As MySqlDataReader

            Try
                ' Rows are counted first, so an empty table skips the read entirely. The same
                ' SELECT therefore runs twice when data exists.
                If MySQL.MySQLCountRowsInQuery("SELECT * FROM email") > 0 Then
                    sSQLEmailSettings = "SELECT * FROM email"
                    cmdEmailSettings = New MySqlCommand(sSQLEmailSettings, cnEmailSettings)

                    cnEmailSettings.Open()
                    drEmailSettings = cmdEmailSettings.ExecuteReader

                    ' Column 0 is skipped and columns 1 to 6 map to the six fields. With several
                    ' rows, the last one wins.
                    While drEmailSettings.Read
                        MainFrm.EmailServer = drEmailSettings.GetString(1)
                        MainFrm.EmailSender = drEmailSettings.GetString(2)
                        MainFrm.EmailRecipient = drEmailSettings.GetString(3)
                        MainFrm.SendEmailAuthenticated = drEmailSettings.GetString(4)
                        ' In the database only the user name and password are stored encrypted. In
                        ' Email.ini all six lines are encrypted.
                        MainFrm.EmailUserName = Crypto.Decrypt(drEmailSettings.GetString(5), "CHANGE_ME_CRYPTO_PASSPHRASE")
                        MainFrm.EmailPassword = Crypto.Decrypt(drEmailSettings.GetString(6), "CHANGE_ME_CRYPTO_PASSPHRASE")
                    End While

                    ' On success the connection is closed here, and the Catch closes it on
                    ' failure. There is no Finally block in this routine.
                    drEmailSettings.Close()
                    cnEmailSettings.Close()
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                If cnEmailSettings.State <> ConnectionState.Closed Then
                    cnEmailSettings.Close()
                End If
            End Try
        Else
            Try
                If File.Exists(MainFrm.ServerShareData.Text & "\Ini\Email\Email.ini") Then
                    Dim objReader As Object
                    Dim strLine As String
                    Dim intLineCount As Integer
                    objReader = New StreamReader(MainFrm.ServerShareData.Text & "\Ini\Email\Email.ini")
                    strLine = objReader.ReadLine()
                    ' Email.ini line order is 1 server, 2 sender, 3 recipient, 4 authenticated
                    ' flag, 5 user name, 6 password. Any further lines are ignored.
                    Do Until strLine Is Nothing
                        intLineCount = intLineCount + 1
                        If intLineCount = 1 Then
                            MainFrm.EmailServer = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        If intLineCount = 2 Then
                            MainFrm.EmailSender = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        If intLineCount = 3 Then
                            MainFrm.EmailRecipient = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        If intLineCount = 4 Then
                            MainFrm.SendEmailAuthenticated = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        If intLineCount = 5 Then
                            MainFrm.EmailUserName = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        If intLineCount = 6 Then
                            MainFrm.EmailPassword = Crypto.Decrypt(strLine, "CHANGE_ME_CRYPTO_PASSPHRASE")
                        End If
                        strLine = objReader.ReadLine()
                    Loop
                    objReader.Close()
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        End If
    End Function

    ''' <summary>
    ''' Passes one email to the external SendEmail.exe helper through an encrypted Email.txt file in
    ''' the program folder. It uses the MainFrm email fields that LoadEmailSettings fills.
    ''' </summary>
    Public Function SendEmail(ByVal strSubject As String, ByVal strBody As String)
        Dim w As Object
        Try
            ' If the helper is not installed, the call does nothing and logs nothing.
            If File.Exists(My.Application.Info.DirectoryPath & "\SendEmail.exe") Then
                ' Opening the StreamWriter on this path overwrites any existing Email.txt, so each
                ' call replaces the previous request.
                w = New IO.StreamWriter(My.Application.Info.DirectoryPath & "\Email.txt")
                ' The line order here is the file's only structure: 1 fixed marker, 2
                ' authenticated flag, 3 server, 4 recipient, 5 subject, 6 sender, 7 and 8 blank
                ' and unencrypted, 9 body, 10 user name, 11 password, 12 "True". This order
                ' differs from the one in Email.ini.
                w.WriteLine(Crypto.Encrypt("JWI39SJK2039", "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.SendEmailAuthenticated, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.EmailServer, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.EmailRecipient, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(strSubject, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.EmailSender, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine("")
                w.WriteLine("")
                w.WriteLine(Crypto.Encrypt(strBody, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.EmailUserName, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt(MainFrm.EmailPassword, "ENCRYPTION_KEY_PLACEHOLDER"))
                w.WriteLine(Crypto.Encrypt("True", "ENCRYPTION_KEY_PLACEHOLDER"))
                ' The writer is closed before the helper starts, so the whole file is flushed to
                ' disk before SendEmail.exe can read it.
                w.Close()
                ' Process.Start returns without waiting for the helper. Whether the mail is
                ' actually sent is never reported back, so a failed send does not reach this
                ' routine's error log.
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\SendEmail.exe")
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Function
#End Region

End Module
