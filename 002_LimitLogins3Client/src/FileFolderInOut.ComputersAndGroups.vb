' Fills the client's list views with the signed-in user's computers and enabled groups, reading
' either MySQL tables or files on the server share depending on the storage mode. Each routine
' first checks for database mode and, if it is on, runs a parameterized query keyed on the user
' name and domain held on MainFrm; otherwise it walks .lgn files or group and user .ini files.
' Results are written straight into MainFrm or Enforcement controls rather than returned, and
' CurrentLoginsData receives the computer count. Most failures are written through WriteErrorLog
' and swallowed, so callers never see an exception.
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut
    ''' <summary>
    ''' In database mode the function returns at once and leaves the computerinfo table alone; only
    ''' file mode deletes anything. The file is the computer name plus .lgn under Data\ComputerInfo
    ''' on the share named in ServerShareData.
    ''' </summary>
    Public Function RemoveComputerInfoFromServer(ByVal strComputer As String)
        Try
            'Check if DB
            If MySQL.CheckIfDB() = True Then
                Exit Function
            Else
                'File Mode
                'Remove File
                If IO.File.Exists(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\" & strComputer & ".lgn") Then
                    IO.File.Delete(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\" & strComputer & ".lgn")
                End If
            End If
        Catch ex As Exception
            ' A share that cannot be reached or a locked file ends up here and is only logged, so
            ' the caller cannot tell whether the delete happened.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function
    ''' <summary>
    ''' Rebuilds ComputersLst with every computer the user is logged on to and sets
    ''' CurrentLoginsData to how many there are. Database mode is detected here by Database.ini in
    ''' the program folder instead of MySQL.CheckIfDB, and file mode reads from str39ServerSharePath
    ''' instead of ServerShareData.
    ''' </summary>
    Public Function FindComputerConnections()
        Dim intCount As Integer
        'Clear List
        MainFrm.ComputersLst.Items.Clear()

        'Check if DB
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\Database.ini") Then
            Dim strQuery As String
            Dim mComm As MySqlCommand
            Dim mRead As MySqlDataReader
            Dim mConnection As New MySqlConnection(MySQL.LoadDBSettings)
            Try
                'Load Computers from DB
                strQuery = "SELECT ComputerName FROM computerinfo WHERE UserName=@UserName AND DomainName=@DomainName"
                mComm = New MySqlCommand(strQuery, mConnection)
                mComm.Parameters.AddWithValue("@UserName", MainFrm.UserNameData.Text)
                mComm.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                mConnection.Open()
                mRead = mComm.ExecuteReader
                While (mRead.Read)
                    ' The row for this machine is matched case-insensitively and given image index
                    ' 3, so the local computer is shown apart from the others at index 2; e.g. a
                    ' stored PC01 matches a MachineName of pc01.
                    If LCase(mRead.GetString(0)) = LCase(Environment.MachineName) Then
                        MainFrm.ComputersLst.Items.Add(mRead.GetString(0), 3)
                    Else
                        MainFrm.ComputersLst.Items.Add(mRead.GetString(0), 2)
                    End If
                    ' This counts rows, so a computer stored twice for the user is counted twice.
                    intCount += 1
                End While
                mRead.Close()
                mConnection.Close()
                ' CurrentLoginsData is only set after every row was read; if the query fails the
                ' handler logs the error and leaves it unchanged.
                MainFrm.CurrentLoginsData.Text = intCount
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                ' Reached after an exception thrown between Open and Close, so the connection is
                ' not left open.
                If mConnection.State <> ConnectionState.Closed Then mConnection.Close()
            End Try

            ' Without this exit, database mode would fall through and also list files from the
            ' share.
            Exit Function
        End If

        'File Mode
        Try
            ' Each .lgn file in the user's folder under Data\Logins stands for one logged-on
            ' computer, so the count is the file count. If the folder is missing,
            ' CurrentLoginsData keeps its earlier value and the list stays empty.
            If IO.Directory.Exists(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text) Then 'Data Files are the same for both modes!
                MainFrm.CurrentLoginsData.Text = CountFiles(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn", False)
            End If
            If IO.Directory.Exists(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text) Then
                'Find files within sub directory on server
                Dim strFileContents() As String = IO.Directory.GetFiles(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn")

                For Each s As String In strFileContents
                    'Display only the file name not the path
                    If s <> "" Then
                        ' Strip is given the folder prefix and then the extension, turning
                        ' ...\Data\Logins\<user>\PC01.lgn into PC01.
                        s = Strip(s, MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text & "\")
                        s = Strip(s, ".lgn")
                        ' Mono joins the listed names to a "\"-path with "/": keep the name only.
                        s = IO.Path.GetFileName(s)
                        MainFrm.ComputersLst.Items.Add(s, 2)
                    End If
                Next
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Same listing for the Enforcement lockout screen's ComputersLst. Unlike
    ''' FindComputerConnections, it tests MySQL.CheckIfDB, uses image index 2 for every computer in
    ''' database mode and 0 in file mode, reads the share from ServerShareData, and shows database
    ''' errors in a message box instead of the log.
    ''' </summary>
    Public Function FindComputerConnectionsLockOutScreen()
        'Clear List 
        Enforcement.ComputersLst.Items.Clear()

        'Check if DB
        If MySQL.CheckIfDB = True Then
            Dim strQuery As String
            Dim mComm As MySqlCommand
            Dim mRead As MySqlDataReader
            Dim mConnection As New MySqlConnection(MySQL.LoadDBSettings)
            Try
                'Load Computers fromDB
                strQuery = "SELECT * FROM computerinfo WHERE UserName=@UserName AND DomainName=@DomainName"
                mComm = New MySqlCommand(strQuery, mConnection)
                mComm.Parameters.AddWithValue("@UserName", MainFrm.UserNameData.Text)
                mComm.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                mConnection.Open()
                mRead = mComm.ExecuteReader
                While (mRead.Read)
                    ' Every computer of the user is listed on the lockout screen, and counted.
                    Enforcement.ComputersLst.Items.Add(mRead.GetString(1), 2)
                End While
                ' Taken from the list after the read, so it equals the number of rows returned.
                MainFrm.CurrentLoginsData.Text = Enforcement.ComputersLst.Items.Count
                mRead.Close()
                mConnection.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                If mConnection.State <> ConnectionState.Closed Then mConnection.Close()
            End Try

            Exit Function
        End If

        Try
            'File Mode
            If IO.Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Logins\" & MainFrm.UserNameData.Text) Then 'Data Files are the same for both modes!
                ' CountFiles and the listing below both read the user's folder under Data\Logins
                ' on the share named in ServerShareData.
                MainFrm.CurrentLoginsData.Text = CountFiles(MainFrm.ServerShareData.Text & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn", False)
            End If
            If IO.Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Logins\" & MainFrm.UserNameData.Text) Then
                'Find files within sub directory on server
                Dim strFileContents() As String = IO.Directory.GetFiles(MainFrm.ServerShareData.Text & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn")

                For Each s As String In strFileContents
                    'Display only the file name not the path
                    If s <> "" Then
                        s = Strip(s, MainFrm.ServerShareData.Text & "\Data\Logins\" & MainFrm.UserNameData.Text & "\")
                        s = Strip(s, ".lgn")
                        ' Mono joins the listed names to a "\"-path with "/": keep the name only.
                        s = IO.Path.GetFileName(s)
                        Enforcement.ComputersLst.Items.Add(s, 0)
                    End If
                Next
            End If

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Appends to FinalGroupLst one row per enabled setting that applies to the user: Everyone,
    ''' each group the user belongs to, and the user's own entry, each holding a padded priority, a
    ''' name and a type. After duplicates are removed, the first item in the list is taken out and
    ''' added again with image index 0. FinalGroupLst is not cleared here.
    ''' </summary>
    Public Function FindAllEnabledGroups()
        Dim strDisplayName As String
        Dim lstItem As ListViewItem
        Dim strGroupPriority2 As String
        Dim strPriority As String = ""
        Dim intCount As Integer
        If MySQL.CheckIfDB = True Then
            Dim strQuery As String
            'Create List Of Enabled Groups for this User
            Try
                'Create Query
                strPriority += ("(dbUserGroup ='Everyone' AND db1DomainName=@DomainName) OR ((")
                ' Item 0 of GroupsBelongingToLst is never included; groups start at index 1. With
                ' groups at 1 and 2 this adds "dbUserGroup=@Group1 OR  dbUserGroup=@Group2) AND
                ' db1DomainName=@DomainName)", closing the brackets opened above, so the domain
                ' applies to every group.
                For intCount = 1 To MainFrm.GroupsBelongingToLst.Items.Count - 1
                    If intCount = MainFrm.GroupsBelongingToLst.Items.Count - 1 Then
                        strPriority += " dbUserGroup=@Group" & intCount & ") AND db1DomainName=@DomainName)"
                    Else
                        strPriority += "dbUserGroup=@Group" & intCount & " OR "
                    End If
                Next
                ' A user in no group closes the brackets empty.
                If MainFrm.GroupsBelongingToLst.Items.Count < 2 Then strPriority += "FALSE))"

                ' With no groups the full condition reads (dbUserGroup ='Everyone' AND
                ' db1DomainName=@DomainName) OR ((FALSE)) OR (dbUserGroup =@UserName AND
                ' db1DomainName=@DomainName).
                strPriority += " OR (dbUserGroup =@UserName AND db1DomainName=@DomainName)"
                strPriority = "Select dbUserGroup, dbTypeOfUserGroup, db1DomainName, db46Priority FROM clientsettings WHERE " & strPriority
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            End Try
            Dim mComm As MySqlCommand
            Dim mRead As MySqlDataReader
            Dim mConnection As New MySqlConnection(MySQL.LoadDBSettings)
            Try
                strQuery = strPriority
                mComm = New MySqlCommand(strQuery, mConnection)
                mComm.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                mComm.Parameters.AddWithValue("@UserName", MainFrm.UserNameData.Text)
                ' Parameters are bound over the same 1 to Count-1 range used to build the
                ' placeholders, so each @GroupN in the text receives a value.
                For intCount = 1 To MainFrm.GroupsBelongingToLst.Items.Count - 1
                    mComm.Parameters.AddWithValue("@Group" & intCount, MainFrm.GroupsBelongingToLst.Items(intCount))
                Next
                mConnection.Open()
                mRead = mComm.ExecuteReader
                While (mRead.Read)
                    ' Column 3 is db46Priority, padded so that text comparison keeps numeric
                    ' order; columns 0 and 1 give the group name and its type.
                    strPriority = (AddZeros(mRead.GetString(3)))
                    strDisplayName = mRead.GetString(0)
                    lstItem = New ListViewItem(strPriority)
                    lstItem.SubItems.Add(strDisplayName)
                    lstItem.SubItems.Add(mRead.GetString(1))
                    MainFrm.FinalGroupLst.Items.Add(lstItem)
                End While
                mRead.Close()
                mConnection.Close()
                ' If the list is empty at this point, Items(0) throws and the error is logged, so
                ' no item is marked.
                RemoveDuplicatesFromListBox(MainFrm.FinalGroupLst)
                Dim strGroupPriority As String = MainFrm.FinalGroupLst.Items(0).Text
                Dim strGroupName As String = MainFrm.FinalGroupLst.Items(0).SubItems(1).Text
                Dim strType As String = MainFrm.FinalGroupLst.Items(0).SubItems(2).Text
                ' The first item is removed and rebuilt with image index 0, carrying over its
                ' priority, name and type. Which item is first depends on the order of
                ' FinalGroupLst.
                MainFrm.FinalGroupLst.Items(0).Remove()
                lstItem = New ListViewItem(strGroupPriority, 0)
                lstItem.SubItems.Add(strGroupName)
                lstItem.SubItems.Add(strType)
                MainFrm.FinalGroupLst.Items.Add(lstItem)
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                If mConnection.State <> ConnectionState.Closed Then mConnection.Close()

            End Try
            Exit Function
        End If

        'File Mode
        Try
            'Everyone
            If IO.File.Exists(MainFrm.ServerShareData.Text & "\Ini\Groups\Everyone.ini") Then
                ' In file mode Everyone's priority is fixed at 001 instead of being read from its
                ' .ini file.
                lstItem = New ListViewItem("001")
                lstItem.SubItems.Add("Everyone")
                lstItem.SubItems.Add("Group")
                MainFrm.FinalGroupLst.Items.Add(lstItem)
            End If
            'Groups
            For intCount = 1 To MainFrm.GroupsBelongingToLst.Items.Count - 1
                ' Only groups that have an .ini under Ini\Groups are added; the priority is the
                ' value ReadLine returns for 46 in that file, padded by AddZeros.
                If IO.File.Exists(MainFrm.ServerShareData.Text & "\Ini\Groups\" & MainFrm.GroupsBelongingToLst.Items(intCount) & ".ini") Then
                    strPriority = (AddZeros(ReadLine(MainFrm.ServerShareData.Text & "\Ini\Groups\" & MainFrm.GroupsBelongingToLst.Items(intCount) & ".ini", 46)))
                    strDisplayName = MainFrm.GroupsBelongingToLst.Items(intCount)
                    lstItem = New ListViewItem(strPriority)
                    lstItem.SubItems.Add(strDisplayName)
                    lstItem.SubItems.Add("Group")
                    MainFrm.FinalGroupLst.Items.Add(lstItem)
                End If
            Next
            ' Duplicates are removed before the user row is appended, so this call never drops the
            ' user's own entry.
            RemoveDuplicatesFromListBox(MainFrm.FinalGroupLst)
            'User
            If IO.File.Exists(MainFrm.ServerShareData.Text & "\Ini\Users\" & LCase(Environment.UserName) & ".ini") Then
                strPriority = (AddZeros(ReadLine(MainFrm.ServerShareData.Text & "\Ini\Users\" & LCase(Environment.UserName) & ".ini", 46)))
                strDisplayName = Environment.UserName
                lstItem = New ListViewItem(strPriority)
                lstItem.SubItems.Add(strDisplayName)
                lstItem.SubItems.Add("User")
                MainFrm.FinalGroupLst.Items.Add(lstItem)
            End If

            ' Same first-item marking as in database mode. With no Everyone, group or user file,
            ' the list can be empty, and Items(0) then throws into the log.
            strGroupPriority2 = MainFrm.FinalGroupLst.Items(0).Text
            Dim strGroupName2 As String = MainFrm.FinalGroupLst.Items(0).SubItems(1).Text
            Dim strType2 As String = MainFrm.FinalGroupLst.Items(0).SubItems(2).Text
            MainFrm.FinalGroupLst.Items(0).Remove()
            lstItem = New ListViewItem(strGroupPriority2, 0)
            lstItem.SubItems.Add(strGroupName2)
            lstItem.SubItems.Add(strType2)
            MainFrm.FinalGroupLst.Items.Add(lstItem)

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function

    'Function: Used to add an extra 0 to the new list items for the correct sort.
    Public Function AddZeros(ByVal Number As String)
        Try
            ' Pads to three digits: 7 becomes 007, 42 becomes 042, and 150 is unchanged. The
            ' second test parses the padded text again, so 007 reads as 7 and is not padded a
            ' second time.
            If CDbl(Number) < 10 Then Number = "00" & Number
            If CDbl(Number) < 100 And CDbl(Number) > 9 Then Number = "0" & Number
        Catch ex As Exception
            ' Text that CDbl cannot parse, such as an empty priority, is logged and returned
            ' unchanged, so it can sort out of numeric order.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
        Return Number
    End Function

End Module
