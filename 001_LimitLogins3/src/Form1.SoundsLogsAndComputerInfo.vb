' Event handlers for the main form's settings, log and computer-information tabs: they preview
' alert sounds, grey out option fields that do not apply to the chosen mode, and fill LogList with
' login records. Log and computer data come either from MySQL tables or from files under the
' folder named in DirectoryData, and FileFolderInOut.CheckIfDB is asked each time which source to
' use, so the computer count and the per-user log loader each have a database branch and a file
' branch. Most of the real work is passed to the FileFolderInOut, GeneralSystem and MySQL helpers;
' the handlers mainly set the order of calls and the form state around them. Exceptions in the
' Try-wrapped handlers are written to the error log instead of being shown.
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Settings Tab"

    ''' <summary>
    ''' Previews the sound picked for the time alert. The combo text is the bare file name, so a
    ''' choice of "Alarm" plays &lt;app folder&gt;\Sounds\Alarm.wav; if that file is missing nothing
    ''' plays and nothing is logged.
    ''' </summary>
    Private Sub TimeTestBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTestBtn.Click
        Try
            Dim SoundTester As New System.Media.SoundPlayer
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Sounds\" & TimeEnableSoundCmbo.Text & ".wav") = True Then
                SoundTester.SoundLocation = My.Application.Info.DirectoryPath & "\Sounds\" & TimeEnableSoundCmbo.Text & ".wav"
                SoundTester.Load()
                ' Exit Try is needed after looping starts, because falling through to Play would
                ' replace the looping sound with a single play.
                If TimeLoopChk.Checked = True Then
                    SoundTester.PlayLooping()
                    Exit Try
                End If

                SoundTester.Play()
            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same preview as the time alert, but driven by the schedule combo and its own loop checkbox.
    ''' </summary>
    Private Sub SchTestBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchTestBtn.Click
        Try
            Dim SoundTester As New System.Media.SoundPlayer
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Sounds\" & SchEnableSoundCmbo.Text & ".wav") = True Then
                SoundTester.SoundLocation = My.Application.Info.DirectoryPath & "\Sounds\" & SchEnableSoundCmbo.Text & ".wav"
                SoundTester.Load()
                If SchLoopChk.Checked = True Then
                    SoundTester.PlayLooping()
                    Exit Try
                End If

                SoundTester.Play()
            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Same preview again for the message alert, using the message combo and loop checkbox.
    ''' </summary>
    Private Sub MessageTestBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageTestBtn.Click
        Try
            Dim SoundTester As New System.Media.SoundPlayer
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Sounds\" & MessageEnableSoundCmbo.Text & ".wav") = True Then
                SoundTester.SoundLocation = My.Application.Info.DirectoryPath & "\Sounds\" & MessageEnableSoundCmbo.Text & ".wav"
                SoundTester.Load()
                If MessageLoopChk.Checked = True Then
                    SoundTester.PlayLooping()
                    Exit Try
                End If

                SoundTester.Play()
            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Each stop button creates its own SoundPlayer and calls Stop on it.
    ''' </summary>
    Private Sub TimeStopSoundBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeStopSoundBtn.Click

        Dim SoundTester As New System.Media.SoundPlayer
        SoundTester.Stop()

    End Sub
    Private Sub SchStopSoundBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchStopSoundBtn.Click

        Dim SoundTester As New System.Media.SoundPlayer
        SoundTester.Stop()


    End Sub
    Private Sub MessageStopSoundBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageStopSoundBtn.Click

        Dim SoundTester As New System.Media.SoundPlayer
        SoundTester.Stop()


    End Sub

    ''' <summary>
    ''' All three open-folder buttons open the same Sounds folder under the application directory,
    ''' the folder the preview handlers read .wav files from.
    ''' </summary>
    Private Sub TimeOpenSoundFolderBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeOpenSoundFolderBtn.Click

        GeneralSystem.OpenFolder(My.Application.Info.DirectoryPath & "\Sounds")

    End Sub
    Private Sub SchOpenSoundFolderBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchOpenSoundFolderBtn.Click

        GeneralSystem.OpenFolder(My.Application.Info.DirectoryPath & "\Sounds")

    End Sub
    Private Sub MessageOpenSoundFolderBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageOpenSoundFolderBtn.Click

        GeneralSystem.OpenFolder(My.Application.Info.DirectoryPath & "\Sounds")

    End Sub

    Private Sub MessageNormalViewOptn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The credential fields are greyed out while run-as-user is checked and enabled otherwise. The
    ''' admin handler below applies the inverse test, so the two agree whenever exactly one of the
    ''' two options is checked.
    ''' </summary>
    Private Sub RunAsUserOptn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunAsUserOptn.CheckedChanged

        If RunAsUserOptn.Checked = True Then
            RemoteExeUserLbl.Enabled = False
            RemoteUserData.Enabled = False
            RemoteExePassLbl.Enabled = False
            RemotePassData.Enabled = False
            RemoteExeDomainLbl.Enabled = False
            RemoteDomainData.Enabled = False
            BlankDomainLbl.Enabled = False
        Else
            RemoteExeUserLbl.Enabled = True
            RemoteUserData.Enabled = True
            RemoteExePassLbl.Enabled = True
            RemotePassData.Enabled = True
            RemoteExeDomainLbl.Enabled = True
            RemoteDomainData.Enabled = True
            BlankDomainLbl.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Enables the user, password and domain fields only while run-as-admin is checked; see the
    ''' run-as-user handler for the matching rule.
    ''' </summary>
    Private Sub RunAsAdminOptn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunAsAdminOptn.CheckedChanged

        If RunAsAdminOptn.Checked = True Then
            RemoteExeUserLbl.Enabled = True
            RemoteUserData.Enabled = True
            RemoteExePassLbl.Enabled = True
            RemotePassData.Enabled = True
            RemoteExeDomainLbl.Enabled = True
            RemoteDomainData.Enabled = True
            BlankDomainLbl.Enabled = True
        Else
            RemoteExeUserLbl.Enabled = False
            RemoteUserData.Enabled = False
            RemoteExePassLbl.Enabled = False
            RemotePassData.Enabled = False
            RemoteExeDomainLbl.Enabled = False
            RemoteDomainData.Enabled = False
            BlankDomainLbl.Enabled = False
        End If
    End Sub
#End Region

#Region "Detailed Information Tab"

    ''' <summary>
    ''' Recounts licenses through FileFolderInOut.CALCount; nothing on this form is updated directly
    ''' here.
    ''' </summary>
    Private Sub RefreshLicenseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshLicenseBtn.Click
        FileFolderInOut.CALCount()
    End Sub
#End Region

    Private Sub SubData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubData.Click
        AddSubServer.Show()
    End Sub

    ''' <summary>
    ''' Switching sub-server rebuilds the view from scratch: the share is created for the current
    ''' directory and domain, data is refreshed, the user and computer lists are emptied, globals
    ''' are reset, and the detail labels go back to their placeholder texts before the computer
    ''' count is taken.
    ''' </summary>
    Private Sub SubServerCmbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubServerCmbo.SelectedIndexChanged

        Me.Cursor = Cursors.WaitCursor
        FileFolderInOut.CreateClientServerShare(DirectoryData.Text, DomainsCombo.Text)

        GeneralSystem.RefreshData()

        UserNameLst.Items.Clear()
        ComputersLst.Items.Clear()
        FileFolderInOut.SetGlobalDefaults()
        UserData.Text = langNoneSelected
        CurrentLoginsData.Text = langNotSet
        Me.Cursor = Cursors.Default
        ' SubData shows the chosen server name; clicking it opens the add-sub-server form.
        SubData.Text = SubServerCmbo.Text

        ' In database mode the count is the number of computerinfo rows for the domain, and the
        ' domain text is escaped with MySqlHelper.EscapeString before it goes into the query
        ' string. Otherwise it is the number of .lgn files in Data\ComputerInfo.
        If FileFolderInOut.CheckIfDB = True Then
            LoggedInUsersData3.Text = CStr(MySQL.MySQLCountRowsInQuery("SELECT * FROM computerinfo WHERE DomainName = '" & MySqlHelper.EscapeString(DomainsCombo.Text) & "'"))
        Else
            LoggedInUsersData3.Text = CStr(FileFolderInOut.CountFiles(DirectoryData.Text & "\Data\ComputerInfo", "*.lgn", False))
        End If
    End Sub

    Private Sub SetupWizardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetupWizardToolStripMenuItem.Click
        Wizard.Show()
    End Sub

    ''' <summary>
    ''' Group and user copy both call the same CopySettings with no argument; only paste and remove
    ''' are told which list, GroupsLst or UserNameLst, to act on.
    ''' </summary>
    Private Sub CopySelectedGroupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySelectedGroupSettingsToolStripMenuItem.Click
        GeneralSystem.CopySettings()
    End Sub

    Private Sub PasteGroupSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteGroupSettingsToolStripMenuItem.Click
        GeneralSystem.PasteSettings(GroupsLst)
    End Sub

    Private Sub CopyUserSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyUserSettings.Click
        GeneralSystem.CopySettings()
    End Sub

    Private Sub PasteUserSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteUserSettings.Click
        GeneralSystem.PasteSettings(UserNameLst)
    End Sub

    Private Sub RemoveSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSettingsToolStripMenuItem.Click
        FileFolderInOut.RemoveUserGroup(GroupsLst)
    End Sub

    Private Sub RemoveUserSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUserSettings.Click
        FileFolderInOut.RemoveUserGroup(UserNameLst)
    End Sub

    ''' <summary>
    ''' Reloads the shared Data\Logins.log. LogList is emptied first, so it shows only what the
    ''' loader puts in.
    ''' </summary>
    Private Sub LogRefreshBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogRefreshBtn.Click
        LogList.Items.Clear()
        FileFolderInOut.LoadLogList(DirectoryData.Text & "\Data\Logins.log")
        ' A column width of -2 makes the ListView size each column to fit its header text.
        For Each columnheader As ColumnHeader In LogList.Columns
            columnheader.Width = -2
        Next
    End Sub

    Private Sub LogList_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LogList.ColumnClick

        ' Columns 3 (Time) and 4 (Date) sort as dates and column 5 (Login Code) as a number, as
        ' their Tags name; the rest sort as text. A click on any column past 5 leaves the current
        ' sorter in place. The list's current Sorting value is passed on each click.
        Select Case e.Column
            Case 0
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eAlphaNumeric, LogList.Sorting)
            Case 1
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eAlphaNumeric, LogList.Sorting)
            Case 2
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eAlphaNumeric, LogList.Sorting)
            Case 3
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eDate, LogList.Sorting)
            Case 4
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eDate, LogList.Sorting)
            Case 5
                LogList.ListViewItemSorter = New CLvwSorter(e.Column, CLvwSorter.colType.eNumeric, LogList.Sorting)
        End Select
    End Sub

    ''' <summary>
    ''' Loads the logs of every user selected in UserNameLst into LogList, from the logfiles table
    ''' in database mode or from one file per user otherwise. Nothing happens when no user is
    ''' selected, and LogList is left untouched in that case.
    ''' </summary>
    Private Sub LoadUserLogBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadUserLogBtn.Click
        Try
            If FileFolderInOut.CheckIfDB = True Then
                If UserNameLst.SelectedItems.Count > 0 Then
                    LogList.Items.Clear()
                    ' user is a late-bound counter starting at 0; it numbers the query parameters.
                    ' selecteduser takes the first selected item here and is then reused as the
                    ' loop variable, so only the counter matters.
                    Dim user As Object = 0
                    Dim selecteduser As Object = UserNameLst.SelectedItems.Item(user)
                    Dim strQuery As String = "SELECT * FROM logfiles WHERE ("
                    For Each selecteduser In UserNameLst.SelectedItems
                        ' The last selected user gets no trailing OR. With three users selected
                        ' the query becomes SELECT * FROM logfiles WHERE (User=@User0 OR
                        ' User=@User1 OR User=@User2 ) AND Domain=@Domain.
                        If user = UserNameLst.SelectedItems.Count - 1 Then
                            strQuery &= "User=@User" & user & " "
                        Else
                            strQuery &= "User=@User" & user & " OR "
                        End If
                        user += 1
                    Next

                    strQuery &= ") AND Domain=@Domain"
                    Dim MySQLConnection2 As MySqlConnection
                    Dim MySQLCmd2 As MySqlCommand
                    Dim MySQLReader2 As MySqlDataReader

                    MySQLConnection2 = New MySqlConnection(MySQL.LoadDBSettings)
                    MySQLCmd2 = New MySqlCommand(strQuery, MySQLConnection2)
                    ' Parameters are added in the same selection order with a counter from 0, so
                    ' @User0, @User1 and so on match the names built into the query above.
                    Dim paramIndex As Integer = 0
                    For Each selectedItem As ListViewItem In UserNameLst.SelectedItems
                        MySQLCmd2.Parameters.AddWithValue("@User" & paramIndex, selectedItem.Text)
                        paramIndex += 1
                    Next
                    MySQLCmd2.Parameters.AddWithValue("@Domain", DomainsCombo.Text)
                    MySQLConnection2.Open()
                    MySQLReader2 = MySQLCmd2.ExecuteReader

                    ' Count is the number of rows actually added and becomes the LogEntriesData
                    ' value shown after the reader closes.
                    Dim Count As Integer = 0

                    While MySQLReader2.Read
                        ' Column 0 of each row is skipped. Column 1 becomes the item text and
                        ' columns 2 to 8 become seven subitems.
                        ' The row gets all its columns before it is added: once a column has
                        ' been clicked, each Add sorts LogList again by that column.
                        Dim newRow As New ListViewItem(MySQLReader2.GetString(1))
                        newRow.SubItems.Add(MySQLReader2.GetString(2))
                        newRow.SubItems.Add(MySQLReader2.GetString(3))
                        newRow.SubItems.Add(MySQLReader2.GetString(4))
                        newRow.SubItems.Add(MySQLReader2.GetString(5))
                        newRow.SubItems.Add(MySQLReader2.GetString(6))
                        newRow.SubItems.Add(MySQLReader2.GetString(7))
                        newRow.SubItems.Add(MySQLReader2.GetString(8))
                        LogList.Items.Add(newRow)

                        Count = Count + 1
                    End While

                    ' The reader is closed before its connection, because a MySqlConnection cannot
                    ' run another command while a reader is still open on it.
                    MySQLReader2.Close()
                    MySQLConnection2.Close()
                    LogEntriesData.Text = CStr(Count)
                End If
            Else
                ' File mode: for each selected name X, Data\Logs\X.log is loaded if it exists.
                ' Users without a file are skipped silently, and LoadLogList is called once per
                ' user.
                If UserNameLst.SelectedItems.Count > 0 Then
                    LogList.Items.Clear()
                    'Checks to see if the non-database log file is there
                    Dim user As Object = 0
                    Dim selecteduser As Object = UserNameLst.SelectedItems.Item(user)
                    For Each selecteduser In UserNameLst.SelectedItems
                        ' The item is looked up by the counter rather than through selecteduser,
                        ' so the counter must step once per loop pass to stay in line with the
                        ' selection.
                        If System.IO.File.Exists(DirectoryData.Text & "\Data\Logs\" & UserNameLst.SelectedItems.Item(user).Text & ".log") Then
                            FileFolderInOut.LoadLogList(DirectoryData.Text & "\Data\Logs\" & UserNameLst.SelectedItems.Item(user).Text & ".log")
                        End If
                        user += 1
                    Next

                End If
            End If

            ' Column widths are refit after either branch, so long values from the newly loaded
            ' rows are not cut off by widths set for the previous contents.
            For Each columnheader As ColumnHeader In LogList.Columns
                columnheader.Width = -2
            Next


        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    Private Sub PrintLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintLogs.Click
        ' The message appears only when the print dialog returns OK; Cancel shows nothing.
        If LogPrintDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            MsgBox("Sent to printer.")
        End If
    End Sub

    Private Sub ComputerInfoLst_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ComputerInfoLst.ColumnClick

        Select Case e.Column
            Case 0
            Case 1
        End Select


    End Sub

    ''' <summary>
    ''' The wait cursor is shown while FileFolderInOut.ClickComputerList runs and is set back to the
    ''' default afterwards.
    ''' </summary>
    Private Sub LoadComputerInfoBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadComputerInfoBtn.Click
        Me.Cursor = Cursors.WaitCursor
        FileFolderInOut.ClickComputerList()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the current LogList rows to a CSV file chosen by the user. RestoreDirectory puts the
    ''' process's current directory back after the dialog closes. If ExportListViewToCSV returns
    ''' False, no message is shown.
    ''' </summary>
    Private Sub ExportToExcelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToExcelBtn.Click
        Try
            Dim sfdExporter As SaveFileDialog
            sfdExporter = New SaveFileDialog
            sfdExporter.Filter = "CSV files (*.csv)|*.csv"
            sfdExporter.FilterIndex = 1
            sfdExporter.RestoreDirectory = True
            If sfdExporter.ShowDialog = DialogResult.OK Then
                If FileFolderInOut.ExportListViewToCSV(sfdExporter.FileName, LogList) = True Then
                    If MsgBox("Spreadsheet created successfully.  Would you like to open the spreadsheet for viewing?", MsgBoxStyle.YesNo, "Open Spreadsheet?") = vbYes Then
                        ' Process.Start on the file path opens it with whatever program Windows
                        ' has associated with .csv files.
                        System.Diagnostics.Process.Start(sfdExporter.FileName)
                    End If
                End If

            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Same CSV export as the log export, but for ComputerInfoLst.
    ''' </summary>
    Private Sub ExportComputerInfoBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim sfdExporter As SaveFileDialog
            sfdExporter = New SaveFileDialog
            sfdExporter.Filter = "CSV files (*.csv)|*.csv"
            sfdExporter.FilterIndex = 1
            sfdExporter.RestoreDirectory = True
            If sfdExporter.ShowDialog = DialogResult.OK Then
                If FileFolderInOut.ExportListViewToCSV(sfdExporter.FileName, ComputerInfoLst) = True Then
                    If MsgBox("Spreadsheet created successfully.  Would you like to open the spreadsheet for viewing?", MsgBoxStyle.YesNo, "Open Spreadsheet?") = vbYes Then
                        System.Diagnostics.Process.Start(sfdExporter.FileName)
                    End If
                End If

            End If

        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    Private Sub SaveAsDefaultSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsDefaultSettingsToolStripMenuItem.Click
        FileFolderInOut.SaveDefaultSettings()
    End Sub

    ''' <summary>
    ''' While automatic remote commands is checked, the manual interval checkboxes, their labels and
    ''' the seconds fields are disabled; when it is unchecked they are all enabled.
    ''' </summary>
    Private Sub AutomaticRemoteCommandsOptn_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomaticRemoteCommandsOptn.CheckedChanged

        If AutomaticRemoteCommandsOptn.Checked = True Then
            RemoteCommandsEnabledChk.Enabled = False
            MessageIntervalChk.Enabled = False
            ReloadClientSettingsChk.Enabled = False
            SecondsToCheckInLbl.Enabled = False
            RemoteMessageLbl.Enabled = False
            ReloadClientSettingsLbl.Enabled = False
            CheckInIntervalData.Enabled = False
            SecondsNameLbl.Enabled = False
            ReloadSettingsIntervalData.Enabled = False
            Seconds4Lbl.Enabled = False
        Else
            RemoteCommandsEnabledChk.Enabled = True
            MessageIntervalChk.Enabled = True
            ReloadClientSettingsChk.Enabled = True
            SecondsToCheckInLbl.Enabled = True
            RemoteMessageLbl.Enabled = True
            ReloadClientSettingsLbl.Enabled = True
            CheckInIntervalData.Enabled = True
            SecondsNameLbl.Enabled = True
            ReloadSettingsIntervalData.Enabled = True
            Seconds4Lbl.Enabled = True
        End If
    End Sub

    Private Sub SpecifyStaticIntervalOptn_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecifyStaticIntervalOptn.CheckedChanged

        ' This handler tests the automatic option instead of its own state, so the controls end up
        ' the same whichever of the two options raised the event.
        If AutomaticRemoteCommandsOptn.Checked Then
            RemoteCommandsEnabledChk.Enabled = False
            MessageIntervalChk.Enabled = False
            ReloadClientSettingsChk.Enabled = False
            SecondsToCheckInLbl.Enabled = False
            RemoteMessageLbl.Enabled = False
            ReloadClientSettingsLbl.Enabled = False
            CheckInIntervalData.Enabled = False
            SecondsNameLbl.Enabled = False
            ReloadSettingsIntervalData.Enabled = False
            Seconds4Lbl.Enabled = False
        Else
            RemoteCommandsEnabledChk.Enabled = True
            MessageIntervalChk.Enabled = True
            ReloadClientSettingsChk.Enabled = True
            SecondsToCheckInLbl.Enabled = True
            RemoteMessageLbl.Enabled = True
            ReloadClientSettingsLbl.Enabled = True
            CheckInIntervalData.Enabled = True
            SecondsNameLbl.Enabled = True
            ReloadSettingsIntervalData.Enabled = True
            Seconds4Lbl.Enabled = True
        End If
    End Sub

    Private Sub RemoveComputerConnectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveComputerConnectionToolStripMenuItem.Click
        FileFolderInOut.RemoveComputerInfoConnection()
    End Sub

    Private Sub RemoveComputerConnectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveComputerConnectionToolStripMenuItem1.Click
        FileFolderInOut.RemoveLoggedInComputerConnection()
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub SetConnectionIntervalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetConnectionIntervalsToolStripMenuItem.Click
        ' TabPages is zero-based, so index 8 selects the ninth page of RemoteTab; with fewer than
        ' nine pages this raises an exception.
        RemoteTab.SelectedTab = RemoteTab.TabPages(8)
    End Sub

    Private Sub SuspendHibGrp_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuspendHibGrp.Enter

    End Sub

    ''' <summary>
    ''' Choosing the first suspend option enables AfterClientAwakesEnforce and restores its tick
    ''' from rememberSetting. Choosing the second disables it but leaves its tick as it was.
    ''' </summary>
    Private Sub SuspendRemoveConnectionOptn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuspendRemoveConnectionOptn1.CheckedChanged
        If SuspendRemoveConnectionOptn1.Checked = True Then
            AfterClientAwakesEnforce.Enabled = True
            AfterClientAwakesEnforce.Checked = rememberSetting
        End If

        ' The two options are tested separately; if neither is checked, the checkbox keeps its
        ' current state.
        If SuspendRemoveConnectionOptn2.Checked = True Then
            AfterClientAwakesEnforce.Enabled = False
        End If
    End Sub

End Class
