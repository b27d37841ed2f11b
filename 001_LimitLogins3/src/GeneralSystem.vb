Module GeneralSystem

    Const LicenceKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\WindowsShared"

#Region "Registry"
    ''' <summary>
    ''' Returns the value as text, or "" when the key or the value does not exist.
    ''' </summary>
    Public Function ReadRegistry(ByVal ParentKey As RegistryKey, ByVal SubKey As String, ByVal ValueName As String) As String
        Try
            Using objKey As RegistryKey = ParentKey.OpenSubKey(SubKey)
                If objKey Is Nothing Then Return ""
                Return CStr(objKey.GetValue(ValueName, ""))
            End Using
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function WriteRegistry(ByVal ParentKey As RegistryKey, ByVal SubKey As String, ByVal ValueName As String, ByVal Value As String)
        Using objKey As RegistryKey = ParentKey.CreateSubKey(SubKey)
            objKey.SetValue(ValueName, Value)
        End Using
        Return Nothing
    End Function
#End Region

#Region "Encryption"
    Public Function Encrypt(ByVal stringToEncrypt As String, ByVal key As String) As String
        Return Crypto.Encrypt(stringToEncrypt, key)
    End Function

    Public Function Decrypt(ByVal encryptedString As String, ByVal key As String) As String
        Return Crypto.Decrypt(encryptedString, key)
    End Function
#End Region

#Region "Licence"
    ''' <summary>
    ''' The trial runs 30 days from the date in L-Int4 (Register shows that date + 30). The first
    ''' start, finding no date, records today as the trial start.
    ''' </summary>
    Public Function TrialVersionStillGood() As Boolean
        Dim TrialStart As Date
        If ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int4") = "" Then
            WriteRegistry(Registry.LocalMachine, LicenceKey, "L-Int4", Encrypt(Now.Date.ToString, "an2cdj#*(@()*$*3jdka;jfkz"))
        End If
        Try
            TrialStart = Decrypt(ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz")
        Catch ex As Exception
            Return False
        End Try
        Return Now.Date >= TrialStart And Now.Date <= TrialStart.AddDays(30)
    End Function

    ''' <summary>
    ''' "Retail" only when a stored registration code passes RegistrationKeyIsCorrect.
    ''' </summary>
    Public Function TrialOrRetail() As String
        If ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int7") <> "" Then
            If RegistrationKeyIsCorrect(Decrypt(ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int7"), "apeowijfaaopeufha378")) > 0 Then Return "Retail"
        End If
        Return "Trial"
    End Function

    ''' <summary>
    ''' Returns the number of users a registration code allows, 0 for a wrong code. The key
    ''' algorithm is not part of this source, so every code is refused.
    ''' </summary>
    Public Function RegistrationKeyIsCorrect(ByVal RegistrationCode As String) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' The activation algorithm is not part of this source, so every code is refused.
    ''' </summary>
    Public Function ActivationCodeIsCorrect(ByVal ActivationCode As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' A registered copy needs reactivating 365 days after the date in L-Int4 (ReActivation shows
    ''' that date); this warns in the last 30 days.
    ''' </summary>
    Public Function ReActivationCodeWarning()
        If TrialOrRetail() = "Retail" Then
            Dim ReActivateBy As Date = CDate(Decrypt(ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz")).AddDays(365)
            If Now.Date >= ReActivateBy.AddDays(-30) And Now.Date <= ReActivateBy Then
                MsgBox("Please ReActivate Limit Logins before " & ReActivateBy.ToShortDateString, MsgBoxStyle.Information, "ReActivation")
            End If
        End If
        Return Nothing
    End Function

    Public Function CheckReActivationCode()
        If TrialOrRetail() = "Retail" Then
            If Now.Date > CDate(Decrypt(ReadRegistry(Registry.LocalMachine, LicenceKey, "L-Int4"), "an2cdj#*(@()*$*3jdka;jfkz")).AddDays(365) Then
                ReActivation.ShowDialog()
            End If
        End If
        Return Nothing
    End Function
#End Region

#Region "Lists and folders"
    ''' <summary>
    ''' Removes items whose text repeats an earlier item (groups sharing members).
    ''' </summary>
    Public Function RemoveDuplicatesFromListBox(ByVal lvwView As ListView)
        Return FileFolderInOut.RemoveDuplicateItemsInListView(lvwView)
    End Function

    Public Function OpenFolder(ByVal strFolder As String)
        Try
            Process.Start(strFolder)
        Catch ex As Exception
            WriteErrorLog(ex.Message)
        End Try
        Return Nothing
    End Function
#End Region

#Region "Copy / Paste settings"
    Private CopiedName As String
    Private CopiedIsUser As Boolean

    ''' <summary>
    ''' Remembers the user or group whose policy the editor shows; PasteSettings saves that policy
    ''' for each selected entry.
    ''' </summary>
    Public Function CopySettings()
        CopiedName = Form1.UserData.Text
        CopiedIsUser = Form1.UserWillBeSaved.Checked
        Return Nothing
    End Function

    Public Function PasteSettings(ByVal lvwView As ListView)
        If CopiedName = "" Then Return Nothing
        ReadClientFile(CopiedName, CopiedIsUser)
        Return SaveSettingsForSelected(lvwView)
    End Function

    ''' <summary>
    ''' Saves the editor's policy for each selected user or group of the list and marks it as set.
    ''' </summary>
    Public Function SaveSettingsForSelected(ByVal lvwView As ListView)
        For Each Item As ListViewItem In lvwView.SelectedItems
            SaveSettings(Item.Text, lvwView Is Form1.UserNameLst)
            If Item.Text = "Everyone" Then Item.ImageIndex = 3 Else Item.ImageIndex = 0
        Next
        Return Nothing
    End Function
#End Region

#Region "Features"
    Private Function SaveFeatures() As Object()
        Return New Object() {Form1.SaveBtn, Form1.SaveToolStripMenuItem, Form1.SaveAsDefaultSettingsToolStripMenuItem, Form1.RemoveDeToolStripMenuItem, _
            Form1.PasteGroupSettingsToolStripMenuItem, Form1.PasteUserSettings, Form1.RemoveSettingsToolStripMenuItem, Form1.RemoveUserSettings, Form1.DisableUserBtn}
    End Function

    Private Function RemoteFeatures() As Object()
        Return New Object() {Form1.RemoteLogoutBtn, Form1.RemoteRestartBtn, Form1.RemoteShutdownBtn, Form1.RemoteUnloadBtn, Form1.SendMessageCmd, Form1.ExecuteACmdBtn}
    End Function

    Private Function ClearFeatures() As Object()
        Return New Object() {Form1.RemoveComputerConnectionBtn, Form1.RemoveComputerConnectionToolStripMenuItem, Form1.RemoveComputerConnectionToolStripMenuItem1}
    End Function

    Private Function AdminFeatures() As Object()
        Return New Object() {Form1.SetupWizardToolStripMenuItem, Form1.SubSeverSetupToolStripMenuItem, Form1.GroupRestrictionsToolStripMenuItem, Form1.AddSubServerBtn, _
            Form1.RemoveSubServerBtn, Form1.RemoveCALBtn, Form1.DeleteAllLogFilesBtn, Form1.DeleteSelectedLogFilesBtn, Form1.ChangeEmailServerBtn}
    End Function

    ''' <summary>
    ''' Over the client-count limit no policy can be saved.
    ''' </summary>
    Public Function DisableFeatures()
        For Each Feature As Object In SaveFeatures()
            Feature.Enabled = False
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Each level of Restrictions.ini leaves only its own features enabled.
    ''' </summary>
    Public Function DisableFeaturesFromGroupRestrictions(ByVal SecurityLevel As String)
        Dim Feature As Object
        For Each Feature In SaveFeatures()
            Feature.Enabled = (SecurityLevel = "Full Control" Or SecurityLevel = "Save Settings Only") And Not Form1.OverCALLimit
        Next
        For Each Feature In RemoteFeatures()
            Feature.Enabled = (SecurityLevel = "Full Control" Or SecurityLevel = "Remote Commands Only")
        Next
        For Each Feature In ClearFeatures()
            Feature.Enabled = (SecurityLevel = "Full Control" Or SecurityLevel = "Clear Connections Only")
        Next
        For Each Feature In AdminFeatures()
            Feature.Enabled = (SecurityLevel = "Full Control")
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' After a domain or sub-server switch: the share in use, the database flags and the counts.
    ''' </summary>
    Public Function RefreshData()
        If Form1.SubServerCmbo.Text = "Default" Or Form1.SubServerCmbo.Text = "" Then
            Form1.DirectoryData.Text = ReadLine(My.Application.Info.DirectoryPath & "\Ini\ServerShares\" & Form1.DomainsCombo.Text & ".dmn", 1)
        Else
            Form1.DirectoryData.Text = ReadLine(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & Form1.DomainsCombo.Text & "\" & Form1.SubServerCmbo.Text & ".sub", 1)
        End If
        Form1.dbGlobalIsSet = False
        Form1.dbDomainIsSet = False
        Form1.dbSubServerIsSet = False
        Form1.dbFileshareIsSet = False
        Form1.DatabaseInfoLbl.Visible = False
        CheckIfDB()
        CALCount()
        Return Nothing
    End Function
#End Region

    Public Function LoadUserPreferences()
        ' The preferences file holds the client password (see SetPassword).
        ReadPassword()
        Return Nothing
    End Function

End Module
