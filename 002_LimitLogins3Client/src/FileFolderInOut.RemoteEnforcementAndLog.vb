' Queues remote enforcement requests for one computer or for every computer tied to the current
' user, and writes login log entries. Each method branches on MySQL.CheckIfDB: with a database,
' rows go into the remote and logfiles tables; otherwise files are written under the server share
' paths held on MainFrm. CreateRemoteEnforcementByComputerName collects computer names from
' computerinfo rows or from .lgn file names and calls CreateRemoteEnforcement once per name. All
' user, domain, computer and path values come from MainFrm's fields and controls, so the form must
' be populated before any call.
Imports System.IO
Imports System.Net.Sockets
Imports System.IO.StreamReader
Imports System.Security.Cryptography
Imports System.Text
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

#Region "CreateRemoteEnforcement"

    ''' <summary>
    ''' Overwrites any pending request for the computer instead of queuing a second one. In database
    ''' mode that means one RemoteEnforcement row per computer and domain; in file mode it means one
    ''' .rmt/.one pair. Returns Nothing on every path, so callers get no success or failure signal.
    ''' </summary>
    Function CreateRemoteEnforcement(ByVal Enforcement As String, ByVal strComputer As String)
        Try
            Dim strForce As String
            Dim strFileName As String
            If MySQL.CheckIfDB = True Then
                ' Only the exact text "Unload" is stored unprefixed. Any other value, such as
                ' "Logoff", becomes "Force Logoff" in the database. The file branch below writes
                ' Enforcement without this prefix.
                If Enforcement = "Unload" Then
                    strForce = ""
                Else
                    strForce = "Force "
                End If
                ' A count of zero means no request exists yet for this computer and domain, so a
                ' row is inserted. Otherwise every matching row is overwritten, which replaces the
                ' pending enforcement.
                If MySQL.MySQLCountRowsInQuery("SELECT * FROM remote WHERE ComputerName = '" & MySqlHelper.EscapeString(strComputer) & "' AND DomainName = '" & MySqlHelper.EscapeString(MainFrm.str1DomainName) & "' AND TypeOfRemote='RemoteEnforcement'") = 0 Then
                    ' No column list is given, so the values must follow the table's column order.
                    ' The leading null fills the first column, False is concatenated as the text
                    ' "False", the admin fields are left empty and the last column gets 'NA'.
                    MySQL.MySQLupdateRecord("INSERT INTO remote VALUES (null,'" & MySqlHelper.EscapeString(strComputer) & "','" & MySqlHelper.EscapeString(MainFrm.UserNameData.Text) & "','" & MySqlHelper.EscapeString(MainFrm.str1DomainName) & "','" & "RemoteEnforcement','" & MySqlHelper.EscapeString(strForce & Enforcement) & "','" & False & "','','','','" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "','NA')")
                Else
                    MySQL.MySQLupdateRecord("UPDATE remote SET UserName='" & MySqlHelper.EscapeString(MainFrm.UserNameData.Text) & "', TypeOfRemote='RemoteEnforcement', RemoteFile='" & MySqlHelper.EscapeString(strForce & Enforcement) & "', RunAsAdmin='" & False & "', AdminUser='', AdminPass='', AdminDomain='', DateEntered='" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE ComputerName = '" & MySqlHelper.EscapeString(strComputer) & "' AND DomainName = '" & MySqlHelper.EscapeString(MainFrm.str1DomainName) & "' AND TypeOfRemote='RemoteEnforcement'")
                End If
                ' Returns before the file branch, so database mode never touches the share.
                Exit Function
            Else
                ' Both old files are removed first; the .rmt is then rewritten before a new .one
                ' is created.
                If System.IO.File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".rmt") = True Then
                    System.IO.File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".rmt")
                End If
                If System.IO.File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".one") = True Then
                    System.IO.File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".one")
                End If
                strFileName = MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".rmt"
                ' Because fs is declared Object, its WriteLine and Close calls are late-bound.
                Dim fs As Object = New StreamWriter(strFileName)
                ' Each of the first three lines is encrypted on its own with the same key, so a
                ' reader must decrypt them line by line.
                fs.WriteLine(Crypto.Encrypt("M329J20218KWOIDJFEIWTL", "jarkj;8923#$98234skdbfamjknh"))
                fs.WriteLine(Crypto.Encrypt("Remote Enforcement", "jarkj;8923#$98234skdbfamjknh"))
                fs.WriteLine(Crypto.Encrypt(Enforcement, "jarkj;8923#$98234skdbfamjknh"))
                ' Seven blank lines follow the three encrypted ones, making the file ten lines
                ' long.
                fs.WriteLine("")
                fs.WriteLine("")
                fs.WriteLine("")
                fs.WriteLine("")
                fs.WriteLine("")
                fs.WriteLine("")
                fs.WriteLine("")
                fs.Close()

                ' The .one file is written only after the .rmt writer is closed, so whenever both
                ' files exist the .rmt contents are complete. Its three lines are plain text.
                strFileName = MainFrm.ServerShareData.Text & "\Data\Remote\" & strComputer & ".one"
                fs = New StreamWriter(strFileName)
                fs.WriteLine("File Checker File")
                fs.WriteLine("From Remote Exe")
                fs.WriteLine("AB38X98ASIFJEI3278")
                fs.Close()

            End If
        Catch ex As Exception
            ' Any failure ends here and can leave partial state, for example the old .rmt deleted
            ' but no new one written.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Type must be "All" or "AllExcept"; any other value does nothing. "AllExcept" skips the
    ''' computer in MainFrm.ComputerNameData. Computer names come from computerinfo rows in database
    ''' mode and from .lgn file names otherwise.
    ''' </summary>
    Function CreateRemoteEnforcementByComputerName(ByVal Enforcement As String, ByVal Type As String)
        Dim strGroupQuery As String
        If MySQL.CheckIfDB = True Then
            If Type = "All" Then
                strGroupQuery = "SELECT * FROM computerinfo WHERE DomainName=@DomainName AND UserName=@UserName"
                ' Column index 1 of each computerinfo row is taken as the computer name. If it is
                ' NULL, GetString throws and the catch ends the loop, so the remaining computers
                ' get no request.
                Dim mySqlConnect1 As New MySqlConnection(MySQL.LoadDBSettings)
                Try
                    Dim myCommand As New MySqlCommand(strGroupQuery, mySqlConnect1)
                    myCommand.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                    myCommand.Parameters.AddWithValue("@UserName", MainFrm.UserNameData.Text)
                    mySqlConnect1.Open()
                    Dim objReader As MySqlDataReader
                    objReader = myCommand.ExecuteReader()
                    Do While objReader.Read()
                        CreateRemoteEnforcement(Enforcement, objReader.GetString(1))
                    Loop
                    objReader.Close()
                    mySqlConnect1.Close()
                Catch ex As Exception
                    WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                Finally
                    ' Closes the connection when an exception skipped the Close inside the Try.
                    If mySqlConnect1.State <> ConnectionState.Closed Then
                        mySqlConnect1.Close()
                    End If
                End Try
            End If

            If Type = "AllExcept" Then
                strGroupQuery = "SELECT * FROM computerinfo WHERE DomainName=@DomainName AND UserName=@UserName"
                Dim mySqlConnect1 As New MySqlConnection(MySQL.LoadDBSettings)
                Try
                    Dim myCommand As New MySqlCommand(strGroupQuery, mySqlConnect1)
                    myCommand.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                    myCommand.Parameters.AddWithValue("@UserName", MainFrm.UserNameData.Text)
                    mySqlConnect1.Open()
                    Dim objReader As MySqlDataReader
                    objReader = myCommand.ExecuteReader()
                    Do While objReader.Read()
                        ' The comparison here is case-insensitive because both sides are lowered.
                        If objReader.GetString(1).ToLower <> MainFrm.ComputerNameData.Text.ToLower Then
                            CreateRemoteEnforcement(Enforcement, objReader.GetString(1))
                        End If
                    Loop
                    objReader.Close()
                    mySqlConnect1.Close()
                Catch ex As Exception
                    WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                Finally
                    If mySqlConnect1.State <> ConnectionState.Closed Then
                        mySqlConnect1.Close()
                    End If
                End Try
            End If
        Else
            Try
                If Type = "All" Then
                    ' Scans str39ServerSharePath, while CreateRemoteEnforcement writes under
                    ' ServerShareData.Text; the two values are read separately. Each .lgn file
                    ' name in the user's folder is treated as a computer name.
                    If IO.Directory.Exists(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text) Then
                        Dim strLoginFiles As String()
                        strLoginFiles = Directory.GetFiles(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn")
                        For Each Line As String In strLoginFiles
                            If Line <> "" Then
                                ' For a file S\Data\Logins\U\PC01.lgn, the two Strip calls and
                                ' GetFileName below are meant to leave just PC01.
                                Line = Strip(Line, MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text & "\")
                                Line = Strip(Line, ".lgn")
                                ' Mono joins the listed names to a "\"-path with "/": keep the name only.
                                Line = IO.Path.GetFileName(Line)
                                CreateRemoteEnforcement(Enforcement, Line)
                            End If
                        Next
                    End If
                End If
                If Type = "AllExcept" Then
                    If IO.Directory.Exists(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text) Then
                        Dim strLoginFiles As String()
                        strLoginFiles = Directory.GetFiles(MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text, "*.lgn")
                        For Each Line As String In strLoginFiles
                            If Line <> "" Then
                                Line = Strip(Line, MainFrm.str39ServerSharePath & "\Data\Logins\" & MainFrm.UserNameData.Text & "\")
                                Line = Strip(Line, ".lgn")
                                ' Mono joins the listed names to a "\"-path with "/": keep the name only.
                                Line = IO.Path.GetFileName(Line)
                                ' Unlike the database branch, this comparison is case-sensitive,
                                ' so "pc01" is not skipped when the current name is "PC01".
                                If Line <> MainFrm.ComputerNameData.Text Then
                                    CreateRemoteEnforcement(Enforcement, Line)
                                End If
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                ' One failing file stops the loop, so later computers get no request.
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally

            End Try
        End If

        Return Nothing
    End Function

    Function CreateRemoteEnforcementToStayLoggedIn(ByVal Enforcement As String, ByVal Computer As String)

        Return Nothing
    End Function

#End Region

#Region "Logging"

    ''' <summary>
    ''' Records one login event. In database mode it inserts a logfiles row with a full timestamp.
    ''' Otherwise it appends a comma-separated line to Logins.log beside the executable, to a
    ''' per-user log under Data\Logs when that folder exists, and to the shared Data\Logins.log.
    ''' FinalGroupLst must hold at least one item; otherwise Items(0) throws and nothing is logged.
    ''' </summary>
    Function WriteLog(ByVal Message As String)
        Dim ServerWrite As Object
        Try
            If MySQL.CheckIfDB = True Then
                ' Writes two times: the short "t" format and the sortable yyyy-MM-dd HH:mm:ss
                ' form.
                MySQL.MySQLupdateRecord("INSERT INTO logfiles VALUES (null,'" & MySqlHelper.EscapeString(MainFrm.UserNameData.Text) & "','" & MySqlHelper.EscapeString(MainFrm.ComputerNameData.Text) & "','" & MySqlHelper.EscapeString(MainFrm.str1DomainName) & "','" & DateTime.Now.ToString("t") & "','" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "','" & MainFrm.RandomNumber & "','" & MySqlHelper.EscapeString(Message) & "','" & MySqlHelper.EscapeString(MainFrm.FinalGroupLst.Items(0).SubItems(1).Text) & "')")
            Else
                ' Append mode creates the file when it is missing. The local log is written first,
                ' so it still gets the entry when the share is unreachable.
                ServerWrite = New StreamWriter(My.Application.Info.DirectoryPath & "\Logins.log", True)
                ServerWrite.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & MainFrm.str1DomainName & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & Message & "," & MainFrm.FinalGroupLst.Items(0).SubItems(1).Text)
                ServerWrite.Close()
                If IO.Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Logs") = True Then
                    ServerWrite = New StreamWriter(MainFrm.ServerShareData.Text & "\Data\Logs\" & "\" & MainFrm.UserNameData.Text & ".log", True)
                    ServerWrite.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & MainFrm.str1DomainName & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & Message & "," & MainFrm.FinalGroupLst.Items(0).SubItems(1).Text)
                    ServerWrite.Close()
                End If
                ' This shared log is written whether or not Data\Logs exists, unless an earlier
                ' step threw.
                ServerWrite = New StreamWriter(MainFrm.ServerShareData.Text & "\Data\Logins.log", True)
                ServerWrite.WriteLine(MainFrm.UserNameData.Text & "," & MainFrm.ComputerNameData.Text & "," & MainFrm.str1DomainName & "," & DateTime.Now.ToString("t") & "," & DateTime.Now.ToString("MM/dd/yyyy") & "," & MainFrm.RandomNumber & "," & Message & "," & MainFrm.FinalGroupLst.Items(0).SubItems(1).Text)
                ServerWrite.Close()
            End If
        Catch ex As Exception

        Finally
            ' Closes a log left open when its line throws.
            If ServerWrite IsNot Nothing Then ServerWrite.Close()
        End Try
        Return Nothing

    End Function

#End Region

End Module
