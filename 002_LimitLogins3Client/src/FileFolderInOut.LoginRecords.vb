' Records a user's login on a computer and removes it again, either in the MySQL computerinfo
' table or, when MySQL.CheckIfDB is False, as .lgn files under the share path in
' MainFrm.ServerShareData. AddLoginToServer is called repeatedly: the first call for a session
' creates the row or files, and later calls refresh them. RemoveLoginFromServer undoes that
' record. Both read shared state from MainFrm: domain name, session number (RandomNumber), first
' login time, settings strings and the TermServRead flag that AddLoginToServer sets after
' inserting. Errors are written to the error log and never thrown, and both functions return
' Nothing on every path.
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    Public Function AddLoginToServer(Optional ByVal strUser As String = "", Optional ByVal strComputer As String = "")
        ' VB compares a Nothing string as equal to "", so a missing or Nothing user or computer
        ' name returns here without touching the database or the share.
        If strUser = "" Or strComputer = "" Then Return Nothing

        ' Both writers are declared outside their Try blocks so that each Finally can close a
        ' writer left open when a write fails.
        Dim sw As StreamWriter
        Dim swi As StreamWriter
        Dim fvi As System.Diagnostics.FileVersionInfo
        ' The version of the running executable is stored as ClientVersion in the database and as
        ' the last line of the ComputerInfo file.
        fvi = System.Diagnostics.FileVersionInfo.GetVersionInfo _
        (Application.ExecutablePath)

        If MySQL.CheckIfDB = True Then
            Try
                ' Both values are read before any query. If FinalGroupLst has no items, the
                ' Items(0) lookup below throws, the Catch logs it, and no row is inserted or
                ' updated on that call.
                Dim f1DateLoggedIn As Date = MainFrm.FirstLoginTime
                ' The applied group's name may hold a quote, so it goes in as a parameter.
                Dim AppliedGroup As New MySqlParameter("@AppliedGroup", MainFrm.FinalGroupLst.Items(0).SubItems(1).Text)
                ' The row key is user, computer, domain and SessionID (MainFrm.RandomNumber). The
                ' first call of a session counts 0 and inserts, and later calls count 1 and fall
                ' through to the UPDATE unless the ElseIf below applies.
                If MySQL.MySQLCountRowsInQuery("SELECT * FROM computerinfo WHERE UserName = '" & SqlEscape(strUser) & "' AND ComputerName = '" & SqlEscape(strComputer) & "' AND DomainName = '" & SqlEscape(MainFrm.str1DomainName) & "' AND SessionID = '" & MainFrm.RandomNumber & "'") = 0 Then
                    ' The INSERT has no column list, so values must follow the table's column
                    ' order. It passes null for the first column, then ComputerName before
                    ' UserName, then DomainName, SessionID, and the same fields the UPDATE names,
                    ' in the same order. A value added, dropped or moved here shifts every later
                    ' column, and the second INSERT must be kept identical.
                    MySQL.MySQLupdateRecord("INSERT INTO computerinfo VALUES " & _
                                            "(null,'" & _
                                            SqlEscape(strComputer) & "'," & _
                                            "'" & SqlEscape(strUser) & "'," & _
                                            "'" & SqlEscape(MainFrm.str1DomainName) & "'," & _
                                            "'" & MainFrm.RandomNumber & "'," & _
                                            "'" & modActiveDirectory.GetIPAddress & "'," & _
                                            "'" & f1DateLoggedIn.ToString("yyyy-MM-dd HH:mm:ss") & "'," & _
                                            "'" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'," & _
                                            "'" & GeneralSystem.GetOSVersion & "'," & _
                                            "'" & GeneralSystem.GetFreeSpace("c:\") & "'," & _
                                            "'" & GeneralSystem.GetTotalSpace("c:\") & "'," & _
                                            "'" & GeneralSystem.GetSerialNumber & "'," & _
                                            "'" & GeneralSystem.isAdministrator & "'," & _
                                            "'" & GeneralSystem.GetRam & "'," & _
                                            "'" & MainFrm.str45AutomaticRemoteInterval & "'," & _
                                            "'" & MainFrm.str66ReloadSettingsInterval & "'," & _
                                            "'" & MainFrm.str64ReloadClientSettings & "'," & _
                                            "'" & fvi.FileVersion & "'," & _
                                            "@AppliedGroup)", AppliedGroup)
                    ' This session's row is written: the branch below adds no second one.
                    MainFrm.TermServRead = True

                ElseIf MainFrm.str40DateOfExpire1 = "True" And MainFrm.TermServRead = False Then
                    ' Reached only for a session row that this run has not inserted (both INSERTs
                    ' set TermServRead), and at most once.
                    MySQL.MySQLupdateRecord("INSERT INTO computerinfo VALUES " & _
                                            "(null,'" & _
                                            SqlEscape(strComputer) & "'," & _
                                            "'" & SqlEscape(strUser) & "'," & _
                                            "'" & SqlEscape(MainFrm.str1DomainName) & "'," & _
                                            "'" & MainFrm.RandomNumber & "'," & _
                                            "'" & modActiveDirectory.GetIPAddress & "'," & _
                                            "'" & f1DateLoggedIn.ToString("yyyy-MM-dd HH:mm:ss") & "'," & _
                                            "'" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'," & _
                                            "'" & GeneralSystem.GetOSVersion & "'," & _
                                            "'" & GeneralSystem.GetFreeSpace("c:\") & "'," & _
                                            "'" & GeneralSystem.GetTotalSpace("c:\") & "'," & _
                                            "'" & GeneralSystem.GetSerialNumber & "'," & _
                                            "'" & GeneralSystem.isAdministrator & "'," & _
                                            "'" & GeneralSystem.GetRam & "'," & _
                                            "'" & MainFrm.str45AutomaticRemoteInterval & "'," & _
                                            "'" & MainFrm.str66ReloadSettingsInterval & "'," & _
                                            "'" & MainFrm.str64ReloadClientSettings & "'," & _
                                            "'" & fvi.FileVersion & "'," & _
                                            "@AppliedGroup)", AppliedGroup)

                    ' From now on, calls reach the UPDATE, which rewrites the row matching the key.
                    MainFrm.TermServRead = True

                Else
                    ' Key columns are left alone. Each call moves CurrentCheckinTime to the
                    ' present, while DateLoggedIn keeps FirstLoginTime. The WHERE matches every
                    ' row with this key, so a duplicate row made by the second INSERT is updated
                    ' together with the first.
                    MySQL.MySQLupdateRecord("UPDATE computerinfo SET " & _
                                            "IP='" & modActiveDirectory.GetIPAddress & "', " & _
                                            "DateLoggedIn='" & f1DateLoggedIn.ToString("yyyy-MM-dd HH:mm:ss") & "', " & _
                                            "CurrentCheckinTime='" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "', " & _
                                            "OS='" & GeneralSystem.GetOSVersion & "', " & _
                                            "DiskFreeSpace='" & GeneralSystem.GetFreeSpace("c:\") & "', " & _
                                            "TotalDiskSpace='" & GeneralSystem.GetTotalSpace("c:\") & "', " & _
                                            "Serial='" & GeneralSystem.GetSerialNumber & "', " & _
                                            "LocalAdmin='" & GeneralSystem.isAdministrator & "', " & _
                                            "RamInstalled='" & GeneralSystem.GetRam & "', " & _
                                            "AutoConnection='" & MainFrm.str45AutomaticRemoteInterval & "', " & _
                                            "ConnectionIntervalSecs='" & MainFrm.str66ReloadSettingsInterval & "', " & _
                                            "ReloadClientSettings='" & MainFrm.str64ReloadClientSettings & "', " & _
                                            "ClientVersion='" & fvi.FileVersion & "', " & _
                                            "AppliedGroup=@AppliedGroup " & _
                                            "WHERE UserName = '" & SqlEscape(strUser) & _
                                            "' AND ComputerName = '" & SqlEscape(strComputer) & _
                                            "' AND DomainName = '" & SqlEscape(MainFrm.str1DomainName) & _
                                            "' AND SessionID = '" & MainFrm.RandomNumber & "'", AppliedGroup)
                End If
            
            Catch ex As Exception
                ' Any failure in the count, insert or update only ends this call, which still
                ' returns Nothing, so the next call retries from the row count.
                Call FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
            End Try
        Else
            Try
                ' CreateDirectory also creates missing parent folders, so a share without
                ' Data\Logins still gets the full path.
                If Not System.IO.Directory.Exists(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser) Then
                    System.IO.Directory.CreateDirectory(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser)
                End If
                ' The existence of this per-user, per-computer marker records the login;
                ' RemoveLoginFromServer deletes it to record the logout, and its text is not read
                ' here.
                If File.Exists(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser & "\" & strComputer & ".lgn") Then
                    File.Delete(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser & "\" & strComputer & ".lgn")
                End If
                sw = New StreamWriter(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser & "\" & strComputer & ".lgn")
                sw.WriteLine("Do not delete!")
                sw.Close()
            Catch ex As Exception
                Call FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                ' Close on a writer that the Try already closed has no further effect, so this
                ' only matters when the write failed partway.
                If Not sw Is Nothing Then
                    sw.Close()
                End If
            End Try


            Try

                ' The old file is removed first so that a failure before the rewrite leaves no
                ' stale record.
                If File.Exists(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\" & strComputer & ".lgn") Then
                    File.Delete(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\" & strComputer & ".lgn")
                End If
                ' Unlike the Logins folder, ComputerInfo is never created here; when it is
                ' missing, nothing is written and no error is logged.
                If Directory.Exists(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\") = True Then
                    ' One value per line in this fixed order, with no labels, so the line position
                    ' is the only thing that identifies each field.
                    swi = New StreamWriter(MainFrm.ServerShareData.Text & "\Data\ComputerInfo\" & strComputer & ".lgn")
                    swi.WriteLine(strComputer)
                    swi.WriteLine(strUser)
                    swi.WriteLine(GetIPAddress)
                    ' Both times are written with the default Date-to-string format, not the fixed
                    ' yyyy-MM-dd HH:mm:ss form used for the database.
                    swi.WriteLine(MainFrm.FirstLoginTime)
                    swi.WriteLine(Now)
                    swi.WriteLine(GeneralSystem.GetOSVersion)
                    swi.WriteLine(GeneralSystem.GetFreeSpace("c:\"))
                    swi.WriteLine(GeneralSystem.GetTotalSpace("c:\"))
                    swi.WriteLine(GeneralSystem.GetSerialNumber)
                    swi.WriteLine(GeneralSystem.isAdministrator)
                    swi.WriteLine(GeneralSystem.GetRam)
                    swi.WriteLine(MainFrm.str45AutomaticRemoteInterval)
                    swi.WriteLine(MainFrm.str66ReloadSettingsInterval)
                    swi.WriteLine(MainFrm.str64ReloadClientSettings)
                    swi.WriteLine(fvi.FileVersion)
                    swi.Close()
                End If
            Catch ex As Exception
                Call FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            Finally
                If Not swi Is Nothing Then
                    swi.Close()
                End If
            End Try
        End If

        Return Nothing
    End Function


    Public Function RemoveLoginFromServer(ByVal strUser As String, ByVal strComputer As String)
        Try
            If MySQL.CheckIfDB = True Then
                ' This count ignores SessionID, so rows from any session of this user on this
                ' computer and domain allow the deletes below to run.
                If MySQL.MySQLCountRowsInQuery("SELECT UserName FROM computerinfo WHERE UserName='" & SqlEscape(strUser) & "' AND ComputerName='" & SqlEscape(strComputer) & "' AND DomainName='" & SqlEscape(MainFrm.str1DomainName) & "'") > 0 Then
                    If MainFrm.str40DateOfExpire1 = "True" Then
                        ' With str40DateOfExpire1 set to "True", only this run's session row is
                        ' deleted, and rows of other sessions for the same user and computer stay.
                        MySQL.MySQLupdateRecord("DELETE FROM computerinfo WHERE SessionID='" & MainFrm.RandomNumber & "' AND UserName='" & SqlEscape(strUser) & "' AND ComputerName='" & SqlEscape(strComputer) & "' AND DomainName='" & SqlEscape(MainFrm.str1DomainName) & "'")
                    Else
                        ' Otherwise every session's row for this user, computer and domain is
                        ' deleted, for example two rows from two earlier sessions at once.
                        MySQL.MySQLupdateRecord("DELETE FROM computerinfo WHERE UserName='" & SqlEscape(strUser) & "' AND ComputerName='" & SqlEscape(strComputer) & "' AND DomainName='" & SqlEscape(MainFrm.str1DomainName) & "'")
                    End If
                End If
            Else
                ' Only the Logins marker is removed in file mode, and the ComputerInfo file
                ' written by AddLoginToServer is left on the share.
                If File.Exists(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser & "\" & strComputer & ".lgn") Then
                    File.Delete(MainFrm.ServerShareData.Text & "\Data\Logins\" & strUser & "\" & strComputer & ".lgn")
                End If
            End If
        Catch ex As Exception
            Call FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try

        Return Nothing
    End Function

    Private Function SqlEscape(ByVal value As String) As String
        ' A Nothing value becomes "" first. EscapeString then escapes quote and backslash
        ' characters so the value can sit inside the single-quoted literals built above.
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function
End Module
