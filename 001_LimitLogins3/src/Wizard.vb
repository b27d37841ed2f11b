Public Class Wizard

    ''' <summary>
    ''' Opened from Form1, the wizard shows the domain's current share and database settings.
    ''' </summary>
    Private Sub Wizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Form1.Visible = True Then
            DomainData.Text = Form1.DomainsCombo.Text
            If Form1.DirectoryData.Text <> "Not Set" Then ShareData.Text = Form1.DirectoryData.Text
            If CheckIfDB() = True Then
                DatabaseChk.Checked = True
                UseGlobalDbChk.Checked = Form1.dbGlobalIsSet
                DBServerIP.Text = Form1.dbServer
                DBName.Text = Form1.dbName
                DBUser.Text = Form1.dbUser
                DBPass.Text = Form1.dbPass
                TypeOfDBCmbo.Text = Form1.dbType
            End If
        Else
            DomainData.Text = GetDomainName()
        End If
    End Sub

    Private Sub BrowseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBtn.Click
        If ShareBrowser.ShowDialog() = DialogResult.OK Then ShareData.Text = ShareBrowser.SelectedPath
    End Sub

    ''' <summary>
    ''' Writes Ini\ServerShares\(domain).dmn: line 1 the share, line 2 "True" for a database, lines
    ''' 3 to 7 the database server, name, user, password and type, each with the key CheckIfDB
    ''' reads it with. Ini\GlobalDB.ini, in the same layout, makes the database every domain's;
    ''' Database.ini, in the same layout on the share, tells the clients to use the database.
    ''' </summary>
    Private Function SaveServerShare()
        Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Ini\ServerShares")
        Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Ini\Policy")
        Dim Lines As New List(Of String)
        Lines.Add(ShareData.Text)
        Lines.Add(DatabaseChk.Checked)
        If DatabaseChk.Checked = True Then
            Lines.Add(Crypto.Encrypt(DBServerIP.Text, "SERVER_KEY_PLACEHOLDER"))
            Lines.Add(Crypto.Encrypt(DBName.Text, "NAME_KEY_PLACEHOLDER"))
            Lines.Add(Crypto.Encrypt(DBUser.Text, "USER_KEY_PLACEHOLDER"))
            Lines.Add(Crypto.Encrypt(DBPass.Text, "PASS_KEY_PLACEHOLDER"))
            Lines.Add(Crypto.Encrypt(TypeOfDBCmbo.Text, "TYPE_KEY_PLACEHOLDER"))
        End If
        File.WriteAllLines(My.Application.Info.DirectoryPath & "\Ini\ServerShares\" & DomainData.Text & ".dmn", Lines.ToArray)
        If DatabaseChk.Checked = True Then
            Directory.CreateDirectory(ShareData.Text)
            File.WriteAllLines(ShareData.Text & "\Database.ini", Lines.ToArray)
        ElseIf File.Exists(ShareData.Text & "\Database.ini") Then
            File.Delete(ShareData.Text & "\Database.ini")
        End If
        If DatabaseChk.Checked = True And UseGlobalDbChk.Checked = True Then
            File.WriteAllLines(My.Application.Info.DirectoryPath & "\Ini\GlobalDB.ini", Lines.ToArray)
        ElseIf File.Exists(My.Application.Info.DirectoryPath & "\Ini\GlobalDB.ini") Then
            File.Delete(My.Application.Info.DirectoryPath & "\Ini\GlobalDB.ini")
        End If
        If Form1.Visible = True Then GeneralSystem.RefreshData()
        Return Nothing
    End Function

    Private Sub DBSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBSaveBtn.Click
        If DomainData.Text = "" Or ShareData.Text = "" Then
            MsgBox("Please enter the domain and the share folder first.", MsgBoxStyle.Information, "Try Again")
        ElseIf DatabaseChk.Checked = True And (DBServerIP.Text = "" Or DBName.Text = "" Or DBUser.Text = "") Then
            MsgBox("Please enter the database server, name and user.", MsgBoxStyle.Information, "Try Again")
        Else
            SaveServerShare()
        End If
    End Sub

    Private Sub ResetBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetBtn.Click
        DatabaseChk.Checked = False
        UseGlobalDbChk.Checked = False
        DBServerIP.Text = ""
        DBName.Text = ""
        DBUser.Text = ""
        DBPass.Text = ""
        If DomainData.Text <> "" And ShareData.Text <> "" Then SaveServerShare()
    End Sub

    Private Sub EmailSaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailSaveBtn.Click
        SaveEmailSettings()
        LoadEmailSettings()
    End Sub

    ''' <summary>
    ''' Saves the share (or database), lists the domain in Domains.ini, which marks setup as done,
    ''' saves the client password and builds the share.
    ''' </summary>
    Private Sub FinishBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishBtn.Click
        If DomainData.Text = "" Or ShareData.Text = "" Then
            MsgBox("Sorry, the domain and the share folder cannot be blank.  Please try again.", MsgBoxStyle.Information, "Try Again")
            Exit Sub
        End If
        If WizardPasswordData.Text = "" Then
            SetPassword()
            Exit Sub
        End If
        SaveServerShare()
        Dim Domains As New List(Of String)
        If File.Exists(My.Application.Info.DirectoryPath & "\Domains.ini") Then Domains.AddRange(File.ReadAllLines(My.Application.Info.DirectoryPath & "\Domains.ini"))
        If Domains.Contains(DomainData.Text) = False Then File.AppendAllText(My.Application.Info.DirectoryPath & "\Domains.ini", DomainData.Text & vbCrLf)
        SetPassword()
        CreateClientServerShare(ShareData.Text, DomainData.Text)
        If Form1.Visible = True Then
            RefreshDomainList()
            Form1.DomainsCombo.Text = DomainData.Text
            GeneralSystem.RefreshData()
            ReadPassword()
        Else
            Form1.Show()
        End If
        Close()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Without setup there is nothing to show, so a first-run cancel ends the program.
        If Form1.Visible = False Then
            End
        Else
            Close()
        End If
    End Sub
End Class
