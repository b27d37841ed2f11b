' Manages the client password and trial files, removes computer connections and user policies, and
' saves and loads group restrictions. Ini files sit under the application's own directory. Login,
' computer-info and policy data sit under the folder named in Form1.DirectoryData. Each removal
' routine checks CheckIfDB first: if it is true, rows are deleted through MySQLupdateRecord with
' values passed through SqlEscape; otherwise the matching .lgn or .ply files are deleted. Most
' failures are sent to WriteErrorLog, which appends to AdminError.log beside the executable.
Imports System.IO

Partial Module FileFolderInOut

    Public Function SetPassword()
        Dim objWriter As Object

        Try
            ' An empty box writes nothing, shows a message and puts focus back on the field, so an
            ' existing Preferences.ini is left as it was.
            If Wizard.WizardPasswordData.Text <> "" Then
                objWriter = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Ini\Preferences.ini", False)
                objWriter.WriteLine(Encrypt("wijfpaowei", "ENCRYPTION_KEY_PLACEHOLDER"))
                objWriter.WriteLine(Encrypt(Wizard.WizardPasswordData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
                objWriter.WriteLine(Encrypt("iwfpaowiejf", "ENCRYPTION_KEY_PLACEHOLDER"))
                objWriter.Close()
            Else
                MsgBox("Sorry, your password cannot be blank.  Please try again.", vbInformation + vbOKOnly, "Try Again")
                Wizard.WizardPasswordData.Focus()
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try

        Return Nothing
    End Function

    Public Function ReadPassword()
        ' When Preferences.ini is missing, the client password falls back to the built-in value,
        ' so a client always has a password set.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\Preferences.ini") = True Then
            Form1.ClientPassword = ReadLine(My.Application.Info.DirectoryPath & "\Ini\Preferences.ini", 2)
        Else
            Form1.ClientPassword = "DEFAULT_PASSWORD_PLACEHOLDER"
        End If

        Return Nothing
    End Function

    Public Function RemoveComputerConnection(ByVal varListView As System.Windows.Forms.ListView)
        Dim lngCount As Integer
        Dim lngPosition As Object = 0
        Dim datLastLogin As DateTime
        Dim UserLoginsFolder As String
        Dim strSubString As String
        Dim objFileReader As Object
        Dim strUser As String
        Dim ComputerObject As Object
        Dim STR_FILE As String

        Try
            ' Returns at once unless the user answers Yes, so no file is touched without
            ' confirmation.
            If MsgBox("Are you sure you want to remove the computer connection of the computer(s) selected?", vbYesNo, "Are you sure?") = vbYes Then
                ' With no selection this index raises ArgumentOutOfRangeException, which the empty
                ' handler at the end catches, so the function returns quietly.
                ComputerObject = varListView.SelectedItems.Item(lngPosition)
                For Each ComputerObject In varListView.SelectedItems
                    ' The computer name comes from the selected item at lngPosition, which goes up
                    ' by one on each pass. The nth pass therefore handles the nth selected item,
                    ' not ComputerObject.
                    STR_FILE = Form1.DirectoryData.Text & "\Data\ComputerInfo\" & varListView.SelectedItems.Item(lngPosition).Text & ".lgn"
                    If System.IO.File.Exists(STR_FILE) = True Then
                        lngCount = 0
                        objFileReader = New StreamReader(STR_FILE)
                        strSubString = objFileReader.ReadLine
                        Do While strSubString Is Nothing = False
                            lngCount = lngCount + 1
                            If lngCount = 2 Then strUser = strSubString
                            If lngCount = 4 Then datLastLogin = CDate(strSubString)
                            strSubString = objFileReader.ReadLine
                        Loop

                        ' The reader is closed before the delete because an open handle on the
                        ' file would make File.Delete fail.
                        objFileReader.Close()

                        If System.IO.File.Exists(STR_FILE) = True Then System.IO.File.Delete(STR_FILE)

                        UserLoginsFolder = Form1.DirectoryData.Text & "\Data\Logins\" & strUser & "\"
                        If System.IO.File.Exists(UserLoginsFolder & varListView.SelectedItems.Item(lngPosition).Text & ".lgn") = True Then
                            System.IO.File.Delete(UserLoginsFolder & varListView.SelectedItems.Item(lngPosition).Text & ".lgn")
                        End If
                    End If

                    lngPosition = lngPosition + 1
                Next
            End If
        Catch ex As ArgumentOutOfRangeException

        End Try

        Return Nothing
    End Function

    Public Function RemoveLoggedInComputerConnection()
        Dim lngY As Integer

        If CheckIfDB() = True Then
            If MsgBox("Are you sure you want to remove the computer connection of the computer(s) selected?", vbYesNo, "Are you sure?") = vbYes Then
                For lngY = 0 To Form1.ComputersLst.SelectedItems.Count - 1
                    ' Deletes only the computerinfo row for this computer in the domain picked in
                    ' DomainsCombo, so a computer with the same name in another domain is kept.
                    MySQLupdateRecord("DELETE FROM computerinfo WHERE ComputerName ='" & SqlEscape(Form1.ComputersLst.SelectedItems(lngY).Text) & "' AND DomainName='" & SqlEscape(Form1.DomainsCombo.Text) & "'")
                Next
            End If
        Else
            Try
                If MsgBox("Are you sure you want to remove the computer connection of the computer(s) selected?", vbYesNo, "Are you sure?") = vbYes Then
                    For lngY = 0 To Form1.ComputersLst.SelectedItems.Count - 1
                        ' The item's Tag holds the full path of its login file. Any error in
                        ' this branch ends it and is logged.
                        If System.IO.File.Exists(Form1.ComputersLst.SelectedItems(lngY).Tag) Then
                            System.IO.File.Delete(Form1.ComputersLst.SelectedItems(lngY).Tag)
                        End If

                        ' The ComputerInfo file is keyed by computer name alone, unlike the Tag
                        ' path above.
                        If System.IO.File.Exists(Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputersLst.SelectedItems(lngY).Text & ".lgn") Then
                            System.IO.File.Delete(Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputersLst.SelectedItems(lngY).Text & ".lgn")
                        End If
                    Next lngY
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            End Try
        End If

        Return Nothing
    End Function

    Public Function RemoveComputerInfoConnection()
        Dim lngY As Integer

        If CheckIfDB() = True Then
            If MsgBox("Are you sure you want to remove the computer connection of the computer(s) selected?", vbYesNo, "Are you sure?") = vbYes Then
                ' Here column 0 holds the computer name and column 1 the user, which is the
                ' reverse of what the file branch needs for building the path.
                For lngY = 0 To Form1.ComputerInfoLst.SelectedItems.Count - 1
                    MySQLupdateRecord("DELETE FROM computerinfo WHERE ComputerName ='" & SqlEscape(Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(0).Text) & "' AND DomainName='" & SqlEscape(Form1.DomainsCombo.Text) & "'")
                Next

            End If
        Else
            Try
                If MsgBox("Are you sure you want to remove the computer connection of the computer(s) selected?", vbYesNo, "Are you sure?") = vbYes Then
                    For lngY = 0 To Form1.ComputerInfoLst.SelectedItems.Count - 1
                        ' The path has the form Logins\<user>\<computer>.lgn. For a row with user
                        ' "jdoe" and computer "PC1", this gives Data\Logins\jdoe\PC1.lgn.
                        If System.IO.File.Exists(Form1.DirectoryData.Text & "\Data\Logins\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(1).Text & "\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(0).Text & ".lgn") Then
                            System.IO.File.Delete(Form1.DirectoryData.Text & "\Data\Logins\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(1).Text & "\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(0).Text & ".lgn")
                        End If

                        If System.IO.File.Exists(Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(0).Text & ".lgn") Then
                            System.IO.File.Delete(Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputerInfoLst.SelectedItems(lngY).SubItems(0).Text & ".lgn")
                        End If
                    Next lngY
                End If
            Catch ex As Exception
                WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
            End Try
        End If
        Return Nothing
    End Function

    Public Function WriteErrorLog(ByVal Message As String)
        Dim objWriter As Object

        ' Version information is read before the Try, so a failure here is not caught by the empty
        ' handler below.
        Dim objProduct As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Windows.Forms.Application.ExecutablePath)

        Try
            objWriter = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\AdminError.log", True)
            ' Writes one comma-separated record per call: user, computer, short time, date as
            ' MM/dd/yyyy, file version, then the message. A message that contains commas spreads
            ' over extra fields.
            objWriter.WriteLine(modActiveDirectory.GetUserName("", "") & "," & modActiveDirectory.GetComputerName & "," & Date.Now.ToString("t") & "," & Date.Now.ToString("MM/dd/yyyy") & "," & objProduct.FileVersion & "," & Message)
            objWriter.Close()
        Catch ex As Exception

        End Try

        Return Nothing
    End Function

    Public Function SetTrialForClient()
        Dim datInstall As DateTime = Now.Date.ToString
        Dim datTrial As DateTime = Now.Date.ToString
        Dim objWriter As Object

        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\ClientPreferences.ini") = True Then
                datTrial = Decrypt(ReadLine(My.Application.Info.DirectoryPath & "\Ini\ClientPreferences.ini", 2), "ENCRYPTION_KEY_PLACEHOLDER")
                Return Encrypt(datTrial, "ENCRYPTION_KEY_PLACEHOLDER")
            ElseIf ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4") <> "" Then
                ' The registry value is decrypted with a different key from the ini file, and it
                ' gives the start date rather than the end date.
                datTrial = Decrypt(ReadRegistry(Microsoft.Win32.Registry.LocalMachine, "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared", "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz")
            End If
            ' datTrial starts as today's date, so a fresh install with neither file nor registry
            ' value begins its trial today.
            If datTrial = Nothing Then datTrial = Now.Date.ToString

            objWriter = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Ini\ClientPreferences.ini", False)
            objWriter.WriteLine(Encrypt("jflaskdjflasdf", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt(datTrial.AddDays(30), "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt("iweieuriawiewwf", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt("sdfsdffdssdfasfd", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt("iweieursdfasdfwf", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt("iseuriawiewwf", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.WriteLine(Encrypt("dfsdfeuriawiewwf", "ENCRYPTION_KEY_PLACEHOLDER"))
            objWriter.Close()

            Return Encrypt(datTrial.AddDays(30), "ENCRYPTION_KEY_PLACEHOLDER")
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try

        ' This point is reached only after an exception, and it returns the start DateTime rather
        ' than an encrypted string, so callers may get either type.
        Return datTrial
    End Function

    Public Function RemoveUserCAL(ByVal strUser As String)
        If CheckIfDB() = True Then
            ' Deletes only the policy row for this user in the selected domain. In file mode,
            ' Data\Policy\<user>.ply is deleted instead.
            MySQLupdateRecord("DELETE FROM policy WHERE UserName ='" & SqlEscape(strUser) & "' AND DomainName='" & SqlEscape(Form1.DomainsCombo.Text) & "'")
        Else
            If System.IO.File.Exists(Form1.DirectoryData.Text & "\Data\Policy\" & strUser & ".ply") Then
                System.IO.File.Delete(Form1.DirectoryData.Text & "\Data\Policy\" & strUser & ".ply")
            End If
        End If
        Return Nothing
    End Function

    Public Function WriteGroupRestrictionsFile()
        Dim lngX As Integer
        Dim objWriter As Object

        Try
            ' False overwrites the file completely, so it always matches the list as it is now,
            ' and an empty list leaves an empty file.
            objWriter = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Ini\Restrictions.ini", False)
            For lngX = 0 To RestrictUsers.AssignedRightsLst.Items.Count - 1
                ' Writes each row as column0,column1,column2. LoadGroupRestrictionsIntoList splits
                ' on the first two commas only, so commas are safe only in the third column.
                objWriter.WriteLine(RestrictUsers.AssignedRightsLst.Items(lngX).SubItems(0).Text & "," & RestrictUsers.AssignedRightsLst.Items(lngX).SubItems(1).Text & "," & RestrictUsers.AssignedRightsLst.Items(lngX).SubItems(2).Text)
            Next
            objWriter.Close()
        Catch ex As Exception
            WriteErrorLog(ex.Message)
        End Try

        Return Nothing
    End Function

    Public Function LoadGroupRestrictionsIntoList()
        Dim lstGroupList As System.Collections.ArrayList = New ArrayList
        Dim strItem() As String
        Dim tmpListNames As String
        Dim varColumn As System.Windows.Forms.ColumnHeader
        Dim varItem As System.Windows.Forms.ListViewItem
        Dim lngX As Object

        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\Restrictions.ini") = True Then
                ' All lines are read into lstGroupList before any of them is parsed.
                Using theReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(My.Application.Info.DirectoryPath & "\Ini\Restrictions.ini", System.Text.Encoding.Default)
                    Do While theReader.EndOfStream = False
                        tmpListNames = theReader.ReadLine().ToString()
                        lstGroupList.Add(tmpListNames)
                    Loop
                End Using

                ReDim strItem(9)
                For lngX = 0 To lstGroupList.Count - 1
                    ' A limit of 3 keeps any further commas in the last part. For example,
                    ' "A,B,C,D" gives "A", "B" and "C,D". A line with fewer than two commas has no
                    ' strItem(2), and the exception stops the load, keeping the rows already
                    ' added.
                    strItem = Split(lstGroupList(lngX).ToString(), ",", 3)
                    varItem = New System.Windows.Forms.ListViewItem(strItem(0).Trim())
                    varItem.SubItems.Add(strItem(1).Trim())
                    varItem.SubItems.Add(strItem(2).Trim())
                    ' Rows are added to the list as it is, not to a cleared list, so loading twice
                    ' without clearing shows each row twice.
                    RestrictUsers.AssignedRightsLst.Items.Add(varItem)
                Next

                For Each varColumn In RestrictUsers.AssignedRightsLst.Columns
                    ' A width of -2 sizes each column to fit both its header and its widest entry.
                    varColumn.Width = -2
                Next
            End If

        Catch ex As Exception
            WriteErrorLog(ex.Message)
        End Try
        Return Nothing
    End Function

    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return value
        ' Doubles backslashes and single quotes so that a value stays inside a quoted MySQL
        ' literal. For example, O'Brien becomes O''Brien and a\b becomes a\\b. Nothing is returned
        ' as it is, and VB string concatenation treats it as an empty string.
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

End Module
