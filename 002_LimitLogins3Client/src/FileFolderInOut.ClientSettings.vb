' Loads the client policy for one user or group name into MainFrm's shared fields and controls,
' then applies it to the client's UI. ReadClientFile chooses a Users or Groups source from the
' first entry of FinalGroupLst. It then reads either one MySQL clientsettings row, when
' MySQL.CheckIfDB is true, or an encrypted per-name .ini file copied from the server share. Each
' value is written straight into MainFrm. The stored values then drive tray-icon visibility, the
' enabled state of remote-command menu items, the licence count, the progress-bar layout and,
' optionally, computed connection and reload intervals. The function returns Nothing, so callers
' must read MainFrm once it returns.
Imports System.Text
Imports System.IO
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System


Partial Module FileFolderInOut

    ''''''''''''''''' CLIENT SIDE SERVER FILE OPERATIONS
    ''''''''''''''''' CLIENT SIDE SERVER FILE OPERATIONS
    ''''''''''''''''' CLIENT SIDE SERVER FILE OPERATIONS
    ''''''''''''''' Read settings off server and input into variables
    Public Function ReadClientFile(ByVal strUserName As String)

        ' Holds the current line of the local .ini copy; Nothing marks end of file and ends the
        ' read loop.
        Dim lineText As String
        Dim lineReadCount As Integer
        ' Declared as Object, so ReadLine and Close are late-bound; it stays Nothing until the
        ' StreamReader opens, which is what the Finally block checks.
        Dim ROobjfile As Object
        ' Stays "Users" when the list entry's third column is neither "Group" nor "Users", and
        ' PolicySetFromData is then left unchanged.
        Dim UserGroupDirectory As String = "Users"
        ' Reads the first item of FinalGroupLst outside any Try, so an empty list throws out of
        ' this function before any setting is read.
        If MainFrm.FinalGroupLst.Items(0).SubItems(2).Text = "Group" Then
            UserGroupDirectory = "Groups"
            MainFrm.PolicySetFromData.Text = "Group"
        ElseIf MainFrm.FinalGroupLst.Items(0).SubItems(2).Text = "Users" Then
            UserGroupDirectory = "Users"
            MainFrm.PolicySetFromData.Text = "User"
        End If

        ''''''''''''' MySQL
        If MySQL.CheckIfDB = True Then

            ' The type written to PolicySetFromData just above becomes a query parameter here, so
            ' the branch above must run first.
            Dim mySql_strSQL, mySqlconnstring As String
            Dim domainNameValue As String = MainFrm.str1DomainName
            Dim typeOfUserGroupValue As String = MainFrm.PolicySetFromData.Text
            ' Values are passed as parameters rather than concatenated, so quotes in a user, group
            ' or domain name cannot change the query.
            mySql_strSQL = "SELECT * FROM clientsettings WHERE dbUserGroup=@UserGroup AND db1DomainName=@DomainName AND dbTypeOfUserGroup=@TypeOfUserGroup"
            mySqlconnstring = MySQL.LoadDBSettings
            Dim mConn As New Global.MySql.Data.MySqlClient.MySqlConnection(mySqlconnstring)
            Try
                Dim mCmd As New Global.MySql.Data.MySqlClient.MySqlCommand(mySql_strSQL, mConn)
                ' The two-argument If substitutes an empty string for a Nothing name, so the
                ' parameter is never null.
                mCmd.Parameters.AddWithValue("@UserGroup", If(strUserName, ""))
                mCmd.Parameters.AddWithValue("@DomainName", If(domainNameValue, ""))
                mCmd.Parameters.AddWithValue("@TypeOfUserGroup", If(typeOfUserGroupValue, ""))
                Dim mdr As Global.MySql.Data.MySqlClient.MySqlDataReader
                mConn.Open()
                mdr = mCmd.ExecuteReader
                ' Each matching row overwrites the same MainFrm fields, so the last row returned
                ' wins; with no rows, every field keeps its earlier value.
                While mdr.Read
                    ' Columns are read by ordinal from 3 upward; a NULL column or text that CBool,
                    ' CInt or CDate cannot convert throws into the Catch, leaving earlier columns
                    ' applied and later ones at their old values.
                    MainFrm.str1DomainName = mdr.GetString(3)
                    MainFrm.LoginsAllowedData.Text = mdr.GetString(4)
                    MainFrm.str2LimitOfLogins = mdr.GetString(4)
                    MainFrm.SecondsData.Text = mdr.GetString(5)
                    MainFrm.str3WarningTime = CInt(mdr.GetString(5))
                    MainFrm.EnforcementData.Text = mdr.GetString(6)
                    MainFrm.str4LLEnforcement = mdr.GetString(6)
                    ' CBool accepts "True"/"False" and numeric text such as "0" or "1"; any other
                    ' text throws.
                    MainFrm.str5EnableSound = CBool(mdr.GetString(7))
                    MainFrm.str6WaveFileName = mdr.GetString(8)
                    MainFrm.str7LoopSound = CBool(mdr.GetString(9))
                    MainFrm.str8TimeResEnabled = CBool(mdr.GetString(10))
                    MainFrm.str9AmountOfTime = CInt(mdr.GetString(11))
                    MainFrm.str10SecMinHr = mdr.GetString(12)
                    MainFrm.str11TimeRestriction = mdr.GetString(13)
                    MainFrm.str12SchEnforce = CBool(mdr.GetString(14))
                    MainFrm.str13SpecificTime = mdr.GetString(15)
                    MainFrm.str14Sunday = CBool(mdr.GetString(16))
                    MainFrm.str15Monday = CBool(mdr.GetString(17))
                    MainFrm.str16Tuesday = CBool(mdr.GetString(18))
                    MainFrm.str17Wednesday = CBool(mdr.GetString(19))
                    MainFrm.str18Thursday = CBool(mdr.GetString(20))
                    MainFrm.str19Friday = CBool(mdr.GetString(21))
                    MainFrm.str20Saturday = CBool(mdr.GetString(22))
                    MainFrm.str21SchEnfEnforcement = mdr.GetString(23)
                    MainFrm.str22DisableClientIcon = CBool(mdr.GetString(24))
                    MainFrm.str23ClearConnections = CBool(mdr.GetString(25))
                    MainFrm.str24ViewADInfo = CBool(mdr.GetString(26))
                    MainFrm.str25SendLogOff = CBool(mdr.GetString(27))
                    MainFrm.str26SendShutdown = CBool(mdr.GetString(28))
                    MainFrm.str27SendRestart = CBool(mdr.GetString(29))
                    MainFrm.str28LockOutScreen = CBool(mdr.GetString(30))
                    MainFrm.str29EmailServer = mdr.GetString(31)
                    MainFrm.str30EmailTo = mdr.GetString(32)
                    MainFrm.str31EmailFrom = mdr.GetString(33)
                    MainFrm.str32EmailName = mdr.GetString(34)
                    MainFrm.str33SEmailLogin = CBool(mdr.GetString(35))
                    MainFrm.str34SEmailLogOut = CBool(mdr.GetString(36))
                    MainFrm.str35SEmailExceeded = CBool(mdr.GetString(37))
                    MainFrm.str36SEmailTimeRestriction = CBool(mdr.GetString(38))
                    MainFrm.str37SEmailSpecificTime = CBool(mdr.GetString(39))
                    ' An empty column keeps the previously held cancel password instead of
                    ' clearing it; columns 42 and 44 follow the same rule.
                    If Not String.IsNullOrEmpty(mdr.GetString(40)) Then
                        MainFrm.str38CancelPassword = mdr.GetString(40)
                    End If
                    MainFrm.str39ServerSharePath = mdr.GetString(41)
                    If Not String.IsNullOrEmpty(mdr.GetString(42)) Then
                        MainFrm.str40DateOfExpire1 = mdr.GetString(42)
                    End If
                    ' Column 43 is decrypted with a different key from the file lines and must
                    ' decrypt to text CDate can parse.
                    MainFrm.str41DateOfExpire = CDate(Crypto.Decrypt(mdr.GetString(43), "ENCRYPTION_KEY_PLACEHOLDER"))
                    If Not String.IsNullOrEmpty(mdr.GetString(44)) Then
                        MainFrm.str42DateOfExpire3 = mdr.GetString(44)
                    End If
                    MainFrm.str43EnableRemoteCmds = CBool(mdr.GetString(45))
                    ' Int on the text truncates toward negative infinity before CInt, so "12.7"
                    ' gives 12.
                    MainFrm.str44RemoteConnectionInterval = CInt(Int(mdr.GetString(46)))
                    MainFrm.RemoteCommandsIntervalData.Text = Int(mdr.GetString(46))
                    MainFrm.str45AutomaticRemoteInterval = CBool(mdr.GetString(47))
                    ' Columns 48, 58, 59, 60 and 69 are skipped, so the column ordinals do not
                    ' follow the numeric prefixes of the field names.
                    MainFrm.str51ScheduleHour = mdr.GetString(49)
                    MainFrm.str52ScheduleMinute = mdr.GetString(50)
                    MainFrm.str53ScheduleAmPm = mdr.GetString(51)
                    MainFrm.str55TimeEnableSoundChk = CBool(mdr.GetString(52))
                    MainFrm.str56TimeEnableSoundCmbo = mdr.GetString(53)
                    MainFrm.str57TimeLoopChk = CBool(mdr.GetString(54))
                    MainFrm.str58SchEnableSoundChk = CBool(mdr.GetString(55))
                    MainFrm.str59SchEnableSoundCmbo = mdr.GetString(56)
                    MainFrm.str60SchLoopChk = CBool(mdr.GetString(57))
                    MainFrm.str64ReloadClientSettings = CBool(mdr.GetString(61))
                    MainFrm.str65MessageEnabled = CBool(mdr.GetString(62))
                    MainFrm.str66ReloadSettingsInterval = CInt(mdr.GetString(63))
                    MainFrm.str67ClientLanguage = mdr.GetString(64)
                    ' Decrypted once here, whereas the file branch decrypts its password line
                    ' twice.
                    MainFrm.str68Password = Crypto.Decrypt(mdr.GetString(65), "ENCRYPTION_KEY_PLACEHOLDER")
                    MainFrm.str69WANEnabled = CBool(mdr.GetString(66))
                    MainFrm.str70SuspendRemoveConnection = CBool(mdr.GetString(67))
                    MainFrm.str71AfterClientAwakesEnforce = CBool(mdr.GetString(68))
                    MainFrm.str73RemoteSuspendEnabled = CBool(mdr.GetString(70))
                    MainFrm.str74SyncReloads = CBool(mdr.GetString(71))
                    MainFrm.str75PoolConnection = CBool(mdr.GetString(72))
                End While
                ' Normal close path; if anything above throws, only the Finally block closes the
                ' connection.
                mdr.Close()
                mConn.Close()
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                ' Closes the connection when an exception skipped the close above.
                If mConn.State <> ConnectionState.Closed Then
                    mConn.Close()
                End If
            End Try
            ' Runs after the Try whether or not the query succeeded, so the timer follows whatever
            ' str43EnableRemoteCmds now holds, old or new.
            If MainFrm.str43EnableRemoteCmds = True Then
                MainFrm.ProgressBarScrollTmr.Enabled = True
            Else
                MainFrm.ProgressBarScrollTmr.Enabled = False
            End If


        Else

            ''''''''''''' INI
            If System.IO.File.Exists(MainFrm.ServerShareData.Text & "\Ini\" & UserGroupDirectory & "\" & strUserName & ".ini") = True Then
                Try
                    ' The server file is copied over Logins.ini in the application directory, and
                    ' only the local copy is read.
                    File.Copy(MainFrm.ServerShareData.Text & "\Ini\" & UserGroupDirectory & "\" & strUserName & ".ini", My.Application.Info.DirectoryPath & "\Logins.ini", True)
                    ROobjfile = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Logins.ini")
                    lineText = ROobjfile.ReadLine
                    Do Until lineText Is Nothing
                        lineReadCount += 1
                        ' Every line is decrypted on its own; a line that fails to decrypt or
                        ' convert throws into the Catch, and lines after it are not read.
                        If lineReadCount = 1 Then MainFrm.str1DomainName = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 2 Then MainFrm.LoginsAllowedData.Text = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 2 Then MainFrm.str2LimitOfLogins = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 3 Then MainFrm.SecondsData.Text = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 3 Then MainFrm.str3WarningTime = CInt(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"))
                        If lineReadCount = 4 Then MainFrm.EnforcementData.Text = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 4 Then MainFrm.str4LLEnforcement = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        ' Assigned without CBool, so conversion to the field's type is implicit;
                        ' most of the following flag lines work the same way.
                        If lineReadCount = 5 Then MainFrm.str5EnableSound = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 6 Then MainFrm.str6WaveFileName = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 7 Then MainFrm.str7LoopSound = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 8 Then MainFrm.str8TimeResEnabled = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 9 Then MainFrm.str9AmountOfTime = CInt(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"))
                        If lineReadCount = 10 Then MainFrm.str10SecMinHr = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 11 Then MainFrm.str11TimeRestriction = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 12 Then MainFrm.str12SchEnforce = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 13 Then MainFrm.str13SpecificTime = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 14 Then MainFrm.str14Sunday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 15 Then MainFrm.str15Monday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 16 Then MainFrm.str16Tuesday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 17 Then MainFrm.str17Wednesday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 18 Then MainFrm.str18Thursday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 19 Then MainFrm.str19Friday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 20 Then MainFrm.str20Saturday = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 21 Then MainFrm.str21SchEnfEnforcement = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 22 Then MainFrm.str22DisableClientIcon = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 23 Then MainFrm.str23ClearConnections = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 24 Then MainFrm.str24ViewADInfo = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 25 Then MainFrm.str25SendLogOff = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 26 Then MainFrm.str26SendShutdown = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 27 Then MainFrm.str27SendRestart = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 28 Then MainFrm.str28LockOutScreen = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 29 Then MainFrm.str29EmailServer = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 30 Then MainFrm.str30EmailTo = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 31 Then MainFrm.str31EmailFrom = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 32 Then MainFrm.str32EmailName = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 33 Then MainFrm.str33SEmailLogin = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 34 Then MainFrm.str34SEmailLogOut = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 35 Then MainFrm.str35SEmailExceeded = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 36 Then MainFrm.str36SEmailTimeRestriction = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 37 Then MainFrm.str37SEmailSpecificTime = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 38 AndAlso Not String.IsNullOrEmpty(lineText) Then MainFrm.str38CancelPassword = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 39 Then MainFrm.str39ServerSharePath = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 40 AndAlso Not String.IsNullOrEmpty(lineText) Then MainFrm.str40DateOfExpire1 = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 41 Then MainFrm.str41DateOfExpire = CDate(Crypto.Decrypt(lineText, "ENCRYPTION_KEY_PLACEHOLDER"))
                        If lineReadCount = 42 AndAlso Not String.IsNullOrEmpty(lineText) Then MainFrm.str42DateOfExpire3 = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 43 Then MainFrm.str43EnableRemoteCmds = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If MainFrm.str43EnableRemoteCmds = True Then
                            MainFrm.ProgressBarScrollTmr.Enabled = True
                        Else
                            MainFrm.ProgressBarScrollTmr.Enabled = False
                        End If
                        If lineReadCount = 44 Then MainFrm.str44RemoteConnectionInterval = CInt(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"))
                        If lineReadCount = 44 Then MainFrm.RemoteCommandsIntervalData.Text = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 45 Then MainFrm.str45AutomaticRemoteInterval = CBool(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"))
                        If lineReadCount = 51 Then MainFrm.str51ScheduleHour = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 52 Then MainFrm.str52ScheduleMinute = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 53 Then MainFrm.str53ScheduleAmPm = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 55 Then MainFrm.str55TimeEnableSoundChk = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 56 Then MainFrm.str56TimeEnableSoundCmbo = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 57 Then MainFrm.str57TimeLoopChk = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 58 Then MainFrm.str58SchEnableSoundChk = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 59 Then MainFrm.str59SchEnableSoundCmbo = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 60 Then MainFrm.str60SchLoopChk = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 64 Then MainFrm.str64ReloadClientSettings = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 65 Then MainFrm.str65MessageEnabled = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 66 Then MainFrm.str66ReloadSettingsInterval = CInt(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"))
                        If lineReadCount = 67 Then MainFrm.str67ClientLanguage = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        ' This line is decrypted twice, unlike database column 65, which is
                        ' decrypted once: the console encrypts the stored password once more for
                        ' the file.
                        If lineReadCount = 68 Then MainFrm.str68Password = Crypto.Decrypt(Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY"), "ENCRYPTION_KEY_PLACEHOLDER")
                        If lineReadCount = 69 Then MainFrm.str69WANEnabled = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 70 Then MainFrm.str70SuspendRemoveConnection = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 71 Then MainFrm.str71AfterClientAwakesEnforce = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 73 Then MainFrm.str73RemoteSuspendEnabled = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 74 AndAlso Not String.IsNullOrEmpty(lineText) Then MainFrm.str74SyncReloads = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        If lineReadCount = 75 AndAlso Not String.IsNullOrEmpty(lineText) Then MainFrm.str75PoolConnection = Crypto.Decrypt(lineText, "YOUR_ENCRYPTION_KEY")
                        ' Reads the next line, or Nothing at end of file, before the loop test.
                        lineText = ROobjfile.ReadLine

                    Loop
                    ' Closing the StreamReader a second time in the Finally block has no further
                    ' effect.
                    ROobjfile.Close()
                Catch ex As Exception
                    WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                Finally
                    ' Closes the local copy when a line throws, so the next copy can replace it.
                    If ROobjfile IsNot Nothing Then ROobjfile.Close()
                End Try
            End If
        End If
        '''''' Apply Settings to the Client
        Try
            ' The apply step runs after either source and also after a failed read, using whatever
            ' MainFrm now holds.
            If MainFrm.str22DisableClientIcon = True Then
                MainFrm.SysTrayIcon.Visible = False
            Else
                MainFrm.SysTrayIcon.Visible = True
            End If
            ' Each remote-command flag enables or disables the matching context-menu entry, both
            ' "all of my computers" variants and the button together, so they never disagree.
            If MainFrm.str27SendRestart = True Then
                MainFrm.RestartToolStripMenuItem2.Enabled = True
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItemNEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem1NEW.Enabled = True
                MainFrm.RemoteRestartBtn3.Enabled = True
            Else
                MainFrm.RestartToolStripMenuItem2.Enabled = False
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItemNEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem1NEW.Enabled = False
                MainFrm.RemoteRestartBtn3.Enabled = False
            End If
            If MainFrm.str26SendShutdown = True Then
                MainFrm.ShutdownToolStripMenuItem2.Enabled = True
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem1NEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem2NEW.Enabled = True
                MainFrm.RemoteShutdownBtn3.Enabled = True
            Else
                MainFrm.ShutdownToolStripMenuItem2.Enabled = False
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem1NEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem2NEW.Enabled = False
                MainFrm.RemoteShutdownBtn3.Enabled = False
            End If
            If MainFrm.str25SendLogOff = True Then
                MainFrm.LogOutToolStripMenuItem2.Enabled = True
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItemNEW.Enabled = True
                MainFrm.RemoteLogoutBtn3.Enabled = True
            Else
                MainFrm.LogOutToolStripMenuItem2.Enabled = False
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem4NEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItemNEW.Enabled = False
                MainFrm.RemoteLogoutBtn3.Enabled = False
            End If
            ' One suspend flag controls suspend, hibernate and lock, together with their six "all
            ' of my computers" entries.
            If MainFrm.str73RemoteSuspendEnabled = True Then
                MainFrm.SuspendToolStripMenuItem2.Enabled = True
                MainFrm.HibernateToolStripMenuItem2.Enabled = True
                MainFrm.LockToolStripMenuItem2.Enabled = True
                MainFrm.AllOfMyComputersExceptThisOneToolStripMenuItemNEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem5NEW.Enabled = True
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem3NEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem4NEW.Enabled = True
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem2NEW.Enabled = True
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem3NEW.Enabled = True
            Else
                MainFrm.SuspendToolStripMenuItem2.Enabled = False
                MainFrm.HibernateToolStripMenuItem2.Enabled = False
                MainFrm.LockToolStripMenuItem2.Enabled = False
                MainFrm.AllOfMyComputersExceptThisOneToolStripMenuItemNEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem5NEW.Enabled = False
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem3NEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem4NEW.Enabled = False
                MainFrm.AllOfMyComputersBesidesThisOneToolStripMenuItem2NEW.Enabled = False
                MainFrm.AllOfMyComputersINCLUDINGThisOneToolStripMenuItem3NEW.Enabled = False
            End If
            ''' Licence counter
            If MySQL.CheckIfDB = True Then
                ' With a database, the licence count is the number of rows in computerinfo.
                MainFrm.NoOfCALsOnShareData.Text = MySQL.MySQLCountRowsInQuery("SELECT * FROM computerinfo")
            Else
                If Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Policy") Then
                    ' Without a database, the count is the number of .ply files in Data\Policy on
                    ' the share.
                    MainFrm.NoOfCALsOnShareData.Text = CountFiles(MainFrm.ServerShareData.Text & "\Data\Policy", "*.ply", False)
                Else
                    ' When the policy folder is missing, the text keeps its old value and only
                    ' turns red.
                    MainFrm.NoOfCALsOnShareData.ForeColor = Color.Red
                End If
            End If
            ' With synchronized reloads the remote-connect bar and its label are hidden, and the
            ' reload bar and label move up to take their place.
            If MainFrm.str74SyncReloads = True Then
                MainFrm.RemoteConnectProgress.Visible = False
                MainFrm.DeleteMeLbl.Visible = False
                MainFrm.ReloadClientProgress.Location = New Point(233, 85)
                MainFrm.ReloadClientDisplayLbl.Location = New Point(496, 83)
            Else
                MainFrm.RemoteConnectProgress.Visible = True
                MainFrm.DeleteMeLbl.Visible = True
                MainFrm.ReloadClientProgress.Location = New Point(233, 93)
                MainFrm.ReloadClientDisplayLbl.Location = New Point(496, 90)
            End If
            ' These divisors turn the licence count into intervals below: one remote connection
            ' per 30 clients, and one reload per client.
            MainFrm.RemoteExeConnectRate = 30
            MainFrm.ReloadSettingsConnectRate = 1
            ' The licence text is converted implicitly; non-numeric text throws into the Catch, so
            ' the interval calculation is skipped and the intervals read from the settings stay.
            Dim NumberOfCALs As Long = MainFrm.NoOfCALsOnShareData.Text
            If MainFrm.str45AutomaticRemoteInterval = True Then
                ' A count of 0 also leaves the stored intervals unchanged.
                If Int(MainFrm.NoOfCALsOnShareData.Text) <> 0 Then
                    If MainFrm.str69WANEnabled = True Then
                        ' With 300 licences on WAN, the remote interval is 300/30*2 = 20 and the
                        ' reload interval 300/1*2 = 600; the division yields a Double that is
                        ' converted on assignment.
                        MainFrm.str44RemoteConnectionInterval = (NumberOfCALs / MainFrm.RemoteExeConnectRate) * 2
                        MainFrm.str66ReloadSettingsInterval = (NumberOfCALs / MainFrm.ReloadSettingsConnectRate) * 2
                    Else
                        ' With 300 licences on LAN, the remote interval is 10 and the reload
                        ' interval 300; the floors below then raise the remote interval to 30.
                        MainFrm.str44RemoteConnectionInterval = (NumberOfCALs / MainFrm.RemoteExeConnectRate)
                        MainFrm.str66ReloadSettingsInterval = (NumberOfCALs / MainFrm.ReloadSettingsConnectRate)
                    End If
                    ' The floors apply after the division, so small sites still get at least 30
                    ' for remote connections and 300 for reloads.
                    If MainFrm.str44RemoteConnectionInterval < 30 Then MainFrm.str44RemoteConnectionInterval = 30
                    If MainFrm.str66ReloadSettingsInterval < 300 Then MainFrm.str66ReloadSettingsInterval = 300
                    If MainFrm.str69WANEnabled = True Then
                        ' WAN raises the floors to 45 and 600, so the WAN example of 20 ends at 45
                        ' while its 600 stays.
                        If MainFrm.str44RemoteConnectionInterval < 45 Then MainFrm.str44RemoteConnectionInterval = 45
                        If MainFrm.str66ReloadSettingsInterval < 600 Then MainFrm.str66ReloadSettingsInterval = 600
                    End If
                End If
            End If
        Catch ex As Exception
            ' An error here leaves the controls set before it as they are and skips the rest of
            ' the apply step.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try

        ' No value is produced; every result of this function lives in MainFrm's fields and
        ' controls.
        Return Nothing

    End Function

End Module
