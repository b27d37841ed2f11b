''' <summary>
''' Form for recording a named sub-server share for the domain currently selected on the main form.
''' On load it copies that domain name from Form1 and, when Language.ini exists, replaces control
''' captions with lines from it. The add button validates the name and path, probes write access by
''' creating and deleting a scratch file in the share, then writes the path to a .sub file in a
''' per-domain folder. Finally it calls CreateClientServerShare and lists the name in Form1's
''' sub-server combo box.
''' </summary>
Public Class AddSubServer

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub AddSubServer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The save path later builds its folder from this field, so the domain selected on Form1
        ' when the form opens decides where the entry is stored.
        DomainNameData.Text = Form1.DomainsCombo.Text
        '************************************************************************************
        '               Translation Code
        '************************************************************************************
        Dim intLine As Integer

        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                Dim TransFile As Object = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                Dim TransData As String = TransFile.ReadLine

                While Not TransData Is Nothing
                    intLine = intLine + 1

                    '************************* Splitting up data: AddSubServer *************************
                    If intLine = 225 Then
                        Me.Text = TransData
                    End If
                    If intLine = 226 Then
                        DomainNameLbl.Text = TransData
                    End If
                    If intLine = 227 Then
                        NameOfSubLbl.Text = TransData
                    End If
                    If intLine = 228 Then
                        ServerShareLbl.Text = TransData
                    End If
                    If intLine = 229 Then
                        AddServerBtn.Text = TransData
                    End If
                    If intLine = 230 Then
                        CancelBtn.Text = TransData
                    End If

                    TransData = TransFile.ReadLine
                End While
                TransFile.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub AddServerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddServerBtn.Click
        ' Every early exit below sets the cursor back to Default before leaving.
        Cursor = Cursors.WaitCursor
        StatusLbl.Visible = True

        If NameOfSubData.Text = "" Then
            MsgBox("Sorry, you must define a name for the Sub-Server Share.", MsgBoxStyle.Exclamation, "Name Needed")
            NameOfSubData.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' LCase makes the check case-insensitive, so "DEFAULT" and "default" are both rejected.
        If LCase(NameOfSubData.Text) = "default" Then
            MsgBox("Sorry, the name of the share cannot be called Default.  Default is created when the domain is first setup.", MsgBoxStyle.Exclamation, "Duplicate Name Warning")
            NameOfSubData.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If

        If ServerShareData.Text = "" Then
            MsgBox("Sorry, the share path cannot be blank.", MsgBoxStyle.Exclamation, "Share Path Needed")
            ServerShareData.Focus()
            Cursor = Cursors.Default
            Exit Sub
        End If

        If System.IO.Directory.Exists(ServerShareData.Text) Then
            '********************* Check to see if the user has rights to the server share *****************
            If System.IO.Directory.Exists(ServerShareData.Text) Then
                ' This covers the write probe below; from the settings file write on, an error is
                ' reported (SaveFailed).
                On Error Resume Next
                ' Under Resume Next a failed open or write does not stop the method, so the
                ' File.Exists check that follows is what actually decides whether the share is
                ' writable.
                Dim FFR As Object = New System.IO.StreamWriter(ServerShareData.Text & "\DeleteMe.txt", True)
                FFR.WriteLine("Delete this file. It is not important.")
                FFR.Close()

                If System.IO.File.Exists(ServerShareData.Text & "\DeleteMe.txt") Then
                    ' The probe file is removed once it is found, even if a file of that name was
                    ' already there.
                    System.IO.File.Delete(ServerShareData.Text & "\DeleteMe.txt")
                Else
                    MsgBox("It is determined that you do not have the appropriate rights to write data to this folder (" & ServerShareData.Text & ").  Please check your access rights to this folder, and then try again.", MsgBoxStyle.Exclamation, "Rights to folder needed")
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Else
            MsgBox("It is determined that the share name (" & ServerShareData.Text & ") you have entered does not exist. " & vbNewLine & "Please create this share, setup appropriate rights, and then try again.", MsgBoxStyle.Exclamation, "Share Not Found!")
            Cursor = Cursors.Default
            Exit Sub
        End If

        Dim FFO As Object
        ' From here any runtime error jumps to SaveFailed, which shows Err.Description and
        ' restores the cursor.
        On Error GoTo SaveFailed

        If Not System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainNameData.Text) Then
            System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainNameData.Text)
        End If

        ' False overwrites any existing file; for example, name Backup in domain CORP gives
        ' Ini\SubServers\CORP\Backup.sub, holding the share path as its only line.
        FFO = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainNameData.Text & "\" & NameOfSubData.Text & ".sub", False)
        FFO.WriteLine(ServerShareData.Text)
        FFO.Close()
        ' If this call raises an error, SaveFailed runs: the .sub file is already written, but the
        ' name is not added to Form1's list.
        CreateClientServerShare(ServerShareData.Text, DomainNameData.Text)

        ' Re-adding a name rewrites its file and keeps its one entry in the list.
        If Not Form1.SubServerCmbo.Items.Contains(NameOfSubData.Text) Then Form1.SubServerCmbo.Items.Add(NameOfSubData.Text)
        Cursor = Cursors.Default
        StatusLbl.Text = "Completed"
        ' Without this exit, the success path would fall through into the SaveFailed message.
        Exit Sub
SaveFailed:
        MsgBox("The Sub-Server could not be saved (" & Err.Description & ").", MsgBoxStyle.Exclamation, "Sub-Server Not Saved")
        Cursor = Cursors.Default
    End Sub
End Class
