Imports LimitLogins3.modActiveDirectory
Imports System.IO
Imports System.DirectoryServices
Imports LimitLogins3.AV
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    ''' <summary>
    ''' Asks for confirmation, then saves the command for each selected computer. Returns Nothing
    ''' whether the command is sent, cancelled or fails.
    ''' </summary>
    Public Function CreateRemoteEnforcement(Enforcement As String)


        Dim UnloadString As String
        Dim count = 0
        Dim Id
        Dim outPutFile
        Dim AdminName As String
        AdminName = GetUserName("", "")

        Try

SelectEnforcement:
            If MsgBox("Are you sure you want to remotely " & Enforcement & " the selected computer(s)?", MsgBoxStyle.YesNo, "Are you sure?") = MsgBoxResult.Yes Then
CheckListBoxCOunt:
                If Form1.ComputersLst.SelectedItems.Count < 1 Then
                    MsgBox("You must select at least 1 computer from the list in order to send a remote command.", MsgBoxStyle.Information, "Please selected at least one computer")
                    Return Nothing
                End If
DatabaseDecision:
                If CheckIfDB() = True Then
RemoteComputerForce:
                    If Enforcement = "Unload" Then
                        ' "Unload" is stored as is, and any other value gets "Force " in front, so
                        ' "Force" is stored as "Force Force".
                        UnloadString = ""
                    Else
                        UnloadString = "Force "
                    End If
GetRemoteID:
                    ' Index 0 exists here because an empty selection already returned above.
                    Id = Form1.ComputersLst.SelectedItems.Item(count)
DBEnterCommand:
                    ' The body reads the item at count, not Id, so count must go up exactly once
                    ' per pass to stay in step with the loop.
                    For Each Id In Form1.ComputersLst.SelectedItems
                        ' Keeps one RemoteEnforcement row per computer and domain. A first send
                        ' inserts the row and later sends overwrite it, so commands never pile up.
                        If MySQLCountRowsInQuery("SELECT * FROM remote WHERE ComputerName = '" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(count).Text) & "' AND DomainName = '" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND TypeOfRemote='RemoteEnforcement'") = 0 Then
                            ' Values follow the remote table's column order. RunAsAdmin is the
                            ' text "False", the admin fields are empty, and the date is a MySQL
                            ' datetime literal.
                            MySQLupdateRecord("INSERT INTO remote VALUES (null,'" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(count).Text) & "'," & "'" & MySqlHelper.EscapeString(AdminName) & "'," & "'" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "'," & "'" & "RemoteEnforcement" & "'," & "'" & UnloadString & MySqlHelper.EscapeString(Enforcement) & "'," & "'" & False & "'," & "'" & "" & "'," & "'" & "" & "'," & "'" & "" & "'," & "'" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'," & "'" & "NA" & "')")
                        Else
                            MySQLupdateRecord("UPDATE remote SET UserName='" & MySqlHelper.EscapeString(AdminName) & "', " & "TypeOfRemote='" & "RemoteEnforcement" & "', " & "RemoteFile='" & UnloadString & MySqlHelper.EscapeString(Enforcement) & "', " & "RunAsAdmin='" & False & "', " & "AdminUser='" & "" & "', " & "AdminPass='" & "" & "', " & "AdminDomain='" & "" & "', " & "DateEntered='" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "' " & "WHERE ComputerName = '" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(count).Text) & "' AND DomainName = '" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND TypeOfRemote='RemoteEnforcement'")
                        End If

                        count = count + 1

                    Next
                Else
GetForceFile:
                    Id = Form1.ComputersLst.SelectedItems.Item(count)
                    For Each Id In Form1.ComputersLst.SelectedItems

                        ' Both old files are removed first so only the new pair is left for this
                        ' computer.
                        If System.IO.File.Exists(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".rmt") Then
                            System.IO.File.Delete(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".rmt")
                        End If

                        If System.IO.File.Exists(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".one") Then
                            System.IO.File.Delete(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".one")
                        End If
                        ' Line layout is fixed: marker, type and command, all encrypted, then
                        ' seven empty lines.
                        outPutFile = New StreamWriter(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".rmt")
                        outPutFile.WriteLine(Encrypt("M329J20218KWOIDJFEIWTL", "jarkj;8923#$98234skdbfamjknh"))
                        outPutFile.WriteLine(Encrypt("Remote Enforcement", "jarkj;8923#$98234skdbfamjknh"))
                        outPutFile.WriteLine(Encrypt(Enforcement, "jarkj;8923#$98234skdbfamjknh"))
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.WriteLine("")
                        outPutFile.Close()

                        outPutFile = New StreamWriter(Form1.DirectoryData.Text + "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(count).Text & ".one")
                        outPutFile.WriteLine("File Checker File")
                        outPutFile.WriteLine("From Remote Exe")
                        outPutFile.WriteLine("AB38X98ASIFJEI3278")
                        outPutFile.Close()

                        count = count + 1

                    Next
                End If
            End If
EndEnforcementCommand:
        Catch ex As Exception
            ' An error stops the loop, but computers handled before it keep their command.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Queues the file in RemoteExecuteData to run on each selected computer, as the account on
    ''' the form when RunAsAdminOptn is checked. The client's RemoteExeFile reads a remote row of
    ''' type RemoteExecute (AdminPass encrypted with the .rmt key), or computer.rmt beside its .one
    ''' marker: marker, "Remote Execute", file, run-as flag, user, password, domain.
    ''' </summary>
    Public Function CreateRemoteExecute()
        Dim outPutFile
        Dim AdminName As String = GetUserName("", "")
        Dim RunAs As Boolean = Form1.RunAsAdminOptn.Checked
        Dim RunAsUser As String = IIf(RunAs, Form1.RemoteUserData.Text, "")
        Dim RunAsPass As String = IIf(RunAs, Form1.RemotePassData.Text, "")
        Dim RunAsDomain As String = IIf(RunAs, Form1.RemoteDomainData.Text, "")

        Try
            If Form1.ComputersLst.SelectedItems.Count < 1 Then
                MsgBox("You must select at least 1 computer from the list in order to send a remote command.", MsgBoxStyle.Information, "Please selected at least one computer")
                Return Nothing
            End If
            For Each Id As ListViewItem In Form1.ComputersLst.SelectedItems
                If CheckIfDB() = True Then
                    ' One RemoteExecute row per computer and domain, like RemoteEnforcement.
                    Using cn As New MySqlConnection(LoadDBSettings())
                        Dim cmd As New MySqlCommand("DELETE FROM remote WHERE ComputerName=@Computer AND DomainName=@Domain AND TypeOfRemote='RemoteExecute'; " & _
                            "INSERT INTO remote VALUES (null,@Computer,@User,@Domain,'RemoteExecute',@File,@RunAs,@AdminUser,@AdminPass,@AdminDomain,@Date,'NA')", cn)
                        cmd.Parameters.AddWithValue("@Computer", Id.Text)
                        cmd.Parameters.AddWithValue("@User", AdminName)
                        cmd.Parameters.AddWithValue("@Domain", Form1.DomainsCombo.Text)
                        cmd.Parameters.AddWithValue("@File", Form1.RemoteExecuteData.Text)
                        cmd.Parameters.AddWithValue("@RunAs", CStr(RunAs))
                        cmd.Parameters.AddWithValue("@AdminUser", RunAsUser)
                        cmd.Parameters.AddWithValue("@AdminPass", Encrypt(RunAsPass, "jarkj;8923#$98234skdbfamjknh"))
                        cmd.Parameters.AddWithValue("@AdminDomain", RunAsDomain)
                        cmd.Parameters.AddWithValue("@Date", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
                        cn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                Else
                    outPutFile = New StreamWriter(Form1.DirectoryData.Text + "\Data\Remote\" & Id.Text & ".rmt")
                    For Each strLine As String In New String() {"M329J20218KWOIDJFEIWTL", "Remote Execute", Form1.RemoteExecuteData.Text, CStr(RunAs), RunAsUser, RunAsPass, RunAsDomain}
                        outPutFile.WriteLine(Encrypt(strLine, "jarkj;8923#$98234skdbfamjknh"))
                    Next
                    outPutFile.Close()

                    outPutFile = New StreamWriter(Form1.DirectoryData.Text + "\Data\Remote\" & Id.Text & ".one")
                    outPutFile.WriteLine("File Checker File")
                    outPutFile.WriteLine("From Remote Exe")
                    outPutFile.WriteLine("AB38X98ASIFJEI3278")
                    outPutFile.Close()
                End If
            Next
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
        Return Nothing
    End Function

End Module
