Imports System.IO
Imports System.Security
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    '***************************************************************************
    '*  CreateMessage()
    '*  Here we will create the new message item for the current list
    '***************************************************************************
    Public Function CreateMessage()
        Try
            Dim UserName As String
            Dim SameDir As Boolean
            ' A zero-based index into SelectedItems. The For Each variable
            ' is never read. Each pass works on the item at this index, so it must go up by one at
            ' the end of every pass to stay in step with the loop.
            Dim ComputerIndex As Object = 0
            Dim selecteditem As Object
            Dim dest As String
            Dim MsgFileInfo As Object


            '* if there are no computers selected then we need to tell them 
            '* to select a computer
            If Form1.ComputersLst.SelectedItems.Count < 1 Then
                ' With nothing selected, no database row or file is written and the function
                ' returns Nothing.
                MsgBox("You must select at least 1 computer from the list in order to send a message.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Please selected at least one computer")
                Return Nothing
            End If
            '* We will check if we are using database and then proceed
            If CheckIfDB() = True Then
                '* if the username option is selected then we will
                '* get the current user name
                If Form1.UserNameOptn.Checked = True Then
                    UserName = GetUserName("", "")
                Else
                    UserName = Form1.UserBoxData.Text
                End If

                '* figure out how the message will be shown
                SameDir = True
                ' Stored in the AdminUser column below. The remote table's columns are reused for
                ' message settings: RemoteFile holds the text, RunAsAdmin the reply flag,
                ' AdminUser the view mode, AdminPass the sound flag and AdminDomain the loop flag.
                If Form1.MessageNormalViewOptn.Checked = True Then
                    SameDir = True
                Else
                    SameDir = False
                End If
                '* get the first computer selected from the list
                selecteditem = Form1.ComputersLst.SelectedItems.Item(ComputerIndex)
                '* We will loop though each item selected in the computers list and 
                '* then proceed to work on each one
                For Each selecteditem In Form1.ComputersLst.SelectedItems
                    '* check if this record exists
                    If MySQLCountRowsInQuery("SELECT * FROM remote WHERE ComputerName = '" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text) & "' AND DomainName = '" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND TypeOfRemote='RemoteMessage'") = 0 Then
                        '* We will insert the record
                        MySQLupdateRecord("INSERT INTO remote VALUES (null," & _
                                         "'" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text) & "'," & _
                                         "'" & MySqlHelper.EscapeString(UserName) & "'," & _
                                         "'" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "'," & _
                                         "'" & "RemoteMessage" & "'," & _
                                         "'" & MySqlHelper.EscapeString(Form1.MessageToClientTxt.Text) & "'," & _
                                         "'" & Form1.ReplyChk.Checked & "'," & _
                                         "'" & SameDir & "'," & _
                                         "'" & Form1.MessageEnableSoundChk.Checked & "'," & _
                                         "'" & Form1.MessageLoopChk.Checked & "'," & _
                                         "'" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'," & _
                                         "'" & MySqlHelper.EscapeString(Form1.MessageEnableSoundCmbo.Text) & "')")
                    Else
                        '* We will update the record
                        MySQLupdateRecord("UPDATE remote SET " & _
                                            "UserName='" & MySqlHelper.EscapeString(UserName) & "', " & _
                                            "TypeOfRemote='" & "RemoteMessage" & "', " & _
                                            "RemoteFile='" & MySqlHelper.EscapeString(Form1.MessageToClientTxt.Text) & "', " & _
                                            "RunAsAdmin='" & Form1.ReplyChk.Checked & "', " & _
                                            "AdminUser='" & SameDir & "', " & _
                                            "AdminPass='" & Form1.MessageEnableSoundChk.Checked & "', " & _
                                            "AdminDomain='" & Form1.MessageLoopChk.Checked & "', " & _
                                            "DateEntered='" & DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & "', " & _
                                            "SoundFileName='" & MySqlHelper.EscapeString(Form1.MessageEnableSoundCmbo.Text) & "' " & _
                                            "WHERE ComputerName = '" & MySqlHelper.EscapeString(Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text) & "' AND DomainName = '" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND TypeOfRemote='RemoteMessage'")
                    End If
                    ' Moves to the next selected computer. Both the existence check and the write
                    ' use this index.
                    ComputerIndex = ComputerIndex + 1
                Next
            Else
                '* get the first computer name selected from the list
                selecteditem = Form1.ComputersLst.SelectedItems.Item(ComputerIndex)
                '* Now we need to write the file for each computer selected in the list
                For Each selecteditem In Form1.ComputersLst.SelectedItems
                    '**       HERE WE NEED TO CHECK FOR ALREADY PENDING * FILE CHECKER FILES AND DELETE
                    '**       THESE AS WE ARE GOING TO WRITE ANOTHER REPLACEMENT FILE AS THE OLD FILE
                    If File.Exists(Form1.DirectoryData.Text & "\Data\Remote\Message" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".rmt") Then
                        ' The message file is replaced rather than appended to, so a computer
                        ' holds at most one pending message.
                        File.Delete(Form1.DirectoryData.Text & "\Data\Remote\Message" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".rmt")
                    End If
                    '* Now we will delete this file which was placed there just for system 
                    '* to start checking for file changes within directory
                    If File.Exists(Form1.DirectoryData.Text & "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".one") Then
                        ' The marker is removed before the message is written and re-created
                        ' after, so its new write time always follows a complete message file.
                        File.Delete(Form1.DirectoryData.Text & "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".one")
                    End If
                    ' For example, a folder of X:\Share and computer PC01 give
                    ' X:\Share\Data\Remote\MessagePC01.rmt. The computer name is appended directly
                    ' after "Message".
                    dest = Form1.DirectoryData.Text & "\Data\Remote\Message" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".rmt"
                    ' A StreamWriter on a path creates the file or overwrites it.
                    MsgFileInfo = New StreamWriter(dest)
                    '* Now we will write all the data out to the selected 
                    '* computer name file, but encrypt the string as it is not a plan
                    '* text file so the user does not accidentially open it and
                    '* update it with notpad
                    MsgFileInfo.WriteLine(Crypto.Encrypt("M329J20218KWOIDJFEIWTL", "ENCRYPTION_KEY_PLACEHOLDER"))
                    ' Lines are read back by position, so this order must not change: header,
                    ' user, computer name, reply, time, sound flag, loop flag, sound name, message
                    ' text, view mode.
                    If Form1.UserNameOptn.Checked = True Then
                        MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.UserNameOptn.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
                    Else
                        MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.UserBoxData.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
                    End If
                    MsgFileInfo.WriteLine(Crypto.Encrypt(GetComputerName(), "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.ReplyChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(DateAndTime.Now, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.MessageEnableSoundChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.MessageLoopChk.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.MessageEnableSoundCmbo.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.MessageToClientTxt.Text, "ENCRYPTION_KEY_PLACEHOLDER"))
                    MsgFileInfo.WriteLine(Crypto.Encrypt(Form1.MessageNormalViewOptn.Checked, "ENCRYPTION_KEY_PLACEHOLDER"))
                    '* close the stream
                    MsgFileInfo.Close()
                    '******************************************************************************************
                    '* AND NOW HERE IS THE KEY TO EVERYTHING.....THE NEXT FEW LINES ALLOW THE * FILE 
                    '* CHECKER TO WORK......THIS MUST BE DONE BY SOME REMOTE IN THE ROBOCOPY IN ORDER TO
                    '* CORRECTLY SYNC THE FILES AND FORCE A UPDATE 
                    '******************************************************************************************
                    '* Before writing the file we will write a decoy file instead of the actual file.
                    '* The Reason for the following code is because Windows messaging / RemoteApp does
                    '* not update the last date written file and therefore our * FILE CHECKER fails 
                    '* to work, so the last date written must be updated and forced by first writing
                    '* the source file with a different algorithm
                    dest = Form1.DirectoryData.Text & "\Data\Remote\" & Form1.ComputersLst.SelectedItems.Item(ComputerIndex).Text & ".one"
                    ' Written only after the message file is closed, so a change to the marker
                    ' means the message can be read.
                    MsgFileInfo = New StreamWriter(dest)
                    '* Now we will write the file checker lines out to the selected 
                    '* computer name file
                    MsgFileInfo.WriteLine("File Checker File")
                    ' Marks this marker as coming from a message rather than another remote
                    ' action.
                    MsgFileInfo.WriteLine("From Message")
                    MsgFileInfo.WriteLine("AB38X98ASIFJEI3278")
                    '* close the stream
                    MsgFileInfo.Close()

                    ' Keeps the index in step with the For Each loop for the next computer.
                    ComputerIndex = ComputerIndex + 1
                Next
            End If
            ' The function returns Nothing here too, so callers cannot tell success from failure
            ' by its return value.
            Exit Function
        Catch ex As Exception
            ' Errors are logged and not rethrown. Computers handled before the failure keep their
            ' rows or files.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try


    End Function


End Module
