' Handles the main form's remote-command, search, cache and log-list controls, and most handlers
' hand their work to Form1 methods such as CreateRemoteEnforcement, CALCount and
' ExportListViewToCSV. DomainsCombo.Text is the shared key: it names the per-domain folder under
' the application's Cache directory and limits which logfiles rows are deleted. Group and user
' lists flow out to plain text files there, one item per line. CALCountTmrStep is the only field,
' and it is kept between timer ticks. Most handlers catch exceptions and write them to the error
' log rather than showing them.
Imports System.IO
Imports System.Security
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports MySql.Data.MySqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Connect Controls"

    ''' <summary>
    ''' Without a stored RemoteConnection setting it opens AddRemoteConnection instead. With one, it
    ''' starts one process per selected computer. Each command line is the decrypted setting
    ''' followed directly by the computer's text, with no separator added, so any space or switch
    ''' must be part of the stored value.
    ''' </summary>
    Private Sub ConnectByName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectByName.Click
        Try
            ' GetSetting returns the empty default when the setting has never been saved, which
            ' means no connection is configured yet.
            If GetSetting("Settings", "Preferences", "RemoteConnection", "") = "" Then
                AddRemoteConnection.Show()

            Else
                If ComputerInfoLst.SelectedItems.Count < 1 Then
                    MsgBox("You must select at least 1 computer from the list.", MsgBoxStyle.Information, "Select a computer")
                Else
                    Dim i = 0
                    ' The setting is stored encrypted and is decrypted once per click, before the
                    ' loop.
                    Dim ConPath = Crypto.Decrypt(GetSetting("Settings", "Preferences", "RemoteConnection", ""), "<encryption-key>")
                    ' Count was checked to be at least 1, so index 0 exists. The For Each then
                    ' reassigns item and never reads it; the name comes from
                    ' SelectedItems.Item(i), which is kept in step by incrementing i.
                    Dim item = ComputerInfoLst.SelectedItems.Item(i)
                    For Each item In ComputerInfoLst.SelectedItems
                        Shell(ConPath & ComputerInfoLst.SelectedItems.Item(i).Text, vbNormal)
                        i += 1
                    Next
                End If
            End If

        Catch ex As Exception
            ' The error is only logged. The user sees nothing, and any computers not yet reached
            ' in the loop are skipped.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Counts CALCountTmr ticks between CALCount runs and persists across ticks because it is a
    ''' form field.
    ''' </summary>
    Dim CALCountTmrStep As Integer

    ''' <summary>
    ''' CALCount runs once every 121 ticks. The counter climbs 1 to 121, and the check 121 &gt; 120
    ''' passes only then, after which the counter goes back to 0.
    ''' </summary>
    Private Sub CALCountTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CALCountTmr.Tick
        CALCountTmrStep += 1
        If CALCountTmrStep > 120 Then
            CALCount()
            CALCountTmrStep = 0
        End If
    End Sub

    Private Sub ReActivateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReActivateToolStripMenuItem.Click
        ReActivation.Show()
    End Sub

    ''' <summary>
    ''' Swaps the button image so the checked state is visible; the two Foot_Steps images mark on
    ''' and off.
    ''' </summary>
    Private Sub SpeedyBtnChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedyUserBtnChk.CheckedChanged
        If SpeedyUserBtnChk.Checked = True Then
            Me.SpeedyUserBtnChk.Image = My.Resources.Resources.Foot_Steps1
        Else
            Me.SpeedyUserBtnChk.Image = My.Resources.Resources.Foot_Steps
        End If
    End Sub

    ''' <summary>
    ''' Same image swap for the group button, but driven by Click rather than CheckedChanged.
    ''' </summary>
    Private Sub SpeedyGroupBtnChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedyGroupBtnChk.Click
        If SpeedyGroupBtnChk.Checked = True Then
            Me.SpeedyGroupBtnChk.Image = My.Resources.Resources.Foot_Steps1
        Else
            Me.SpeedyGroupBtnChk.Image = My.Resources.Resources.Foot_Steps
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor is shown while ClickComputerList runs on the UI thread and is restored only
    ''' after it returns.
    ''' </summary>
    Private Sub LoadComputerInfoBtn2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadComputerInfoBtn2.Click
        Me.Cursor = Cursors.WaitCursor
        ClickComputerList()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Bound to two buttons; both export ComputerInfoLst.
    ''' </summary>
    Private Sub ExportComputerInfoBtn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportComputerInfoBtn.Click, InfoExportBtn.Click

        Try
            Dim oSave As New SaveFileDialog
            oSave.Filter = "CSV files (*.CSV)|*.csv"
            oSave.FilterIndex = 1
            oSave.RestoreDirectory = True

            If oSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The offer to open the file appears only when ExportListViewToCSV reports success
                ' by returning True.
                If ExportListViewToCSV(oSave.FileName, ComputerInfoLst) = True Then
                    ' Only Yes opens the file.
                    If MsgBox("Spreadsheet created successfully.  Would you like to open the spreadsheet for viewing?", MsgBoxStyle.YesNo, "Open Spreadsheet?") = MsgBoxResult.Yes Then
                        ' Starting a file path opens it with whatever program Windows associates
                        ' with .csv.
                        Process.Start(oSave.FileName)
                    End If
                End If
            End If

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Removes the CAL for each selected user by the item's text. The index i tracks the For Each
    ''' position, and the loop variable itself is unused.
    ''' </summary>
    Private Sub RemoveCALBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveCALBtn.Click
        Dim i = 0
        Dim item
        For Each item In UserNameLst.SelectedItems
            RemoveUserCAL(UserNameLst.SelectedItems.Item(i).Text)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Delegates entirely to RemoveLoggedInComputerConnection, which reads its own selection.
    ''' </summary>
    Private Sub RemoveComputerConnectionBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveComputerConnectionBtn.Click
        RemoveLoggedInComputerConnection()
    End Sub

    ' The orders are the client Enforcement form's own: LogOff, Reboot, PowerOff and Unload.
    Private Sub RemoteLogoutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteLogoutBtn.Click
        CreateRemoteEnforcement("LogOff")
    End Sub

    Private Sub RemoteRestartBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteRestartBtn.Click
        CreateRemoteEnforcement("Reboot")
    End Sub

    Private Sub RemoteShutdownBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteShutdownBtn.Click
        CreateRemoteEnforcement("PowerOff")
    End Sub

    Private Sub RemoteUnloadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteUnloadBtn.Click
        CreateRemoteEnforcement("Unload")
    End Sub

    Private Sub SendMessageCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendMessageCmd.Click
        CreateMessage()
    End Sub

    Private Sub ExecuteACmdBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteACmdBtn.Click
        CreateRemoteExecute()
    End Sub

    ''' <summary>
    ''' Guarantees both filter combos have a selection once the form is visible. Each combo must
    ''' hold at least one item, or Items(0) throws.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If GroupsFilterCmbo.SelectedIndex < 0 Then
            GroupsFilterCmbo.SelectedItem = GroupsFilterCmbo.Items(0)
        End If

        If UsersFilterCmbo.SelectedIndex < 0 Then
            UsersFilterCmbo.SelectedItem = UsersFilterCmbo.Items(0)
        End If

    End Sub

#End Region

#Region "Menu Options"
    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        ' Starting a URL opens it in the default browser.
        Process.Start("http://www.softwarevendor.example")
    End Sub

    Private Sub GroupRestrictionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupRestrictionsToolStripMenuItem.Click
        RestrictUsers.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired up elsewhere.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RemoveComputerInfoConnection()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

#End Region


#Region "Right Click Selections"
    Private Sub RightClickComputerInfo_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RightClickComputerInfo.Opening

    End Sub

    Private Sub RightClickLoggedInComputers_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RightClickLoggedInComputers.Opening

    End Sub

    ''' <summary>
    ''' No and Cancel both leave the file in place. Only DefaultSettings.ini is removed, so
    ''' per-group and per-user settings stay.
    ''' </summary>
    Private Sub RemoveDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveDeToolStripMenuItem.Click
        If MsgBox("Are you sure you want to clear the default settings?" & vbNewLine & vbNewLine & "(Existing Group/User settings will not be affected.)", vbYesNoCancel, "Are you sure?") = vbYes Then
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\DefaultSettings.ini") Then
                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\Ini\DefaultSettings.ini")
            End If
        End If

    End Sub


#End Region

#Region "Other Code"
    ''' <summary>
    ''' End stops the process at once, so form-closing events do not run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub


#End Region

#Region "Off Screen Buttons Clicks"
    ''' <summary>
    ''' Checking only changes the image, and the Click handler below applies ascending sort.
    ''' Unchecking resets sorting to None here, so the list keeps its current order rather than
    ''' re-sorting.
    ''' </summary>
    Private Sub AlphabetizeUsersBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabetizeUsersBtn.CheckedChanged
        If AlphabetizeUsersBtn.Checked = True Then
            AlphabetizeUsersBtn.Image = My.Resources.Resources.Sort_A_to_Z
        Else
            AlphabetizeUsersBtn.Image = My.Resources.Resources.Sort_A_to_Z1
            UserNameLst.Sorting = SortOrder.None
        End If
    End Sub

    ''' <summary>
    ''' Sorting is set on Click, which follows CheckedChanged, so the sort is applied only while the
    ''' button is checked.
    ''' </summary>
    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabetizeUsersBtn.Click
        If AlphabetizeUsersBtn.Checked = True Then UserNameLst.Sorting = SortOrder.Ascending
    End Sub

    ''' <summary>
    ''' Mirrors the user-list sort toggle for GroupsLst.
    ''' </summary>
    Private Sub AlphabetizeGroupsBtn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabetizeGroupsBtn.CheckedChanged
        If AlphabetizeGroupsBtn.Checked = True Then
            AlphabetizeGroupsBtn.Image = My.Resources.Resources.Sort_A_to_Z
        Else
            AlphabetizeGroupsBtn.Image = My.Resources.Resources.Sort_A_to_Z1
            GroupsLst.Sorting = SortOrder.None
        End If
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphabetizeGroupsBtn.Click
        If AlphabetizeGroupsBtn.Checked = True Then GroupsLst.Sorting = SortOrder.Ascending
    End Sub

    ''' <summary>
    ''' Checking the button reveals the search row and shrinks the list from 190 to 168 pixels to
    ''' make room. It also makes Enter trigger the search through AcceptButton. Unchecking restores
    ''' the height and hides the row.
    ''' </summary>
    Private Sub SearchUsersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchUsersBtn.Click
        If SearchUsersBtn.Checked = True Then
            UserSearchTxt.Visible = True
            UserFinallySearchBtn.Visible = True
            UserSearchLbl.Visible = True
            UserNameLst.Height = 168
            UserSearchTxt.Focus()
            Me.AcceptButton = UserFinallySearchBtn
        Else
            UserNameLst.Height = 190
            UserSearchTxt.Visible = False
            UserFinallySearchBtn.Visible = False
            UserSearchLbl.Visible = False
        End If
    End Sub

    Private Sub UserFinallySearchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserFinallySearchBtn.Click
        ' The user search reuses GroupsLst_MouseUp with an empty-string sender and Nothing event
        ' args, so that handler must not rely on either argument.
        GroupsLst_MouseUp("", Nothing)
    End Sub
    ''' <summary>
    ''' Same layout switch as the user search, applied to the group list and its controls.
    ''' </summary>
    Private Sub SearchGroupsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchGroupsBtn.Click
        If SearchGroupsBtn.Checked = True Then
            GroupSearchTxt.Visible = True
            GroupFinallySearchBtn.Visible = True
            SearchGroupsLbl.Visible = True
            GroupsLst.Height = 168
            GroupSearchTxt.Focus()
            Me.AcceptButton = GroupFinallySearchBtn
        Else
            GroupsLst.Height = 190
            GroupSearchTxt.Visible = False
            GroupFinallySearchBtn.Visible = False
            SearchGroupsLbl.Visible = False
        End If
    End Sub
    Private Sub GroupFinallySearchBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupFinallySearchBtn.Click
        ' Group search reloads the list through AddGroupsToListView, which is expected to apply
        ' GroupSearchTxt itself.
        AddGroupsToListView()
    End Sub
    ''' <summary>
    ''' Writes the current group list to Cache\&lt;domain&gt;\Groups.ini, one name per line. It then
    ''' records the user's load-by-default choice as a marker file: GroupsDefault.ini is created on
    ''' Yes and deleted on No.
    ''' </summary>
    Private Sub CacheGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CacheGroups.Click

        Try
            ' Both directory levels are created first, because StreamWriter fails when the folder
            ' is missing.
            If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache") = False Then
                Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Cache")
            End If

            If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text) = False Then
                Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text)
            End If

            ' The StreamWriter below opens in append mode, so the old file is deleted first to
            ' leave only the current list.
            If File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\Groups.ini") = True Then
                File.Delete(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\Groups.ini")
            End If

            If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text) = True Then
                Dim FILE_NAME As String = My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\Groups.ini"
                Dim objWriter = New System.IO.StreamWriter(FILE_NAME, True)
                ' Writes every item in GroupsLst, not just the selected ones, in display order.
                For y = 0 To GroupsLst.Items.Count - 1
                    objWriter.WriteLine(GroupsLst.Items(y).Text)
                Next
                objWriter.Close()
            End If

            If MsgBox("A cached copy has been created.  Would you like the cached copy to load by default when the program starts?", vbYesNo, "Load cached copy by default?") = vbYes Then

                ' The marker is deleted and rewritten, so it holds exactly one line. Only its
                ' existence matters; the text is a note for anyone browsing the folder.
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini") = True Then
                    System.IO.File.Delete(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini")
                End If

                Dim objWriter = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini", True)
                objWriter.WriteLine("Delete this file if you do not want a cached copy of the groups list to load by default.")
                objWriter.Close()
                ' Switches the group filter to its fourth entry, index 3, right after choosing the
                ' default.
                GroupsFilterCmbo.SelectedIndex = 3
            Else
                ' Declining removes any earlier marker, so the choice always reflects the last
                ' answer.
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini") = True Then
                    System.IO.File.Delete(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\GroupsDefault.ini")
                End If
            End If

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Sub

    Private Sub SubServerCmbo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubServerCmbo.Click

    End Sub

    ''' <summary>
    ''' Caches the users currently listed in UserNameLst for exactly one selected group, in
    ''' Cache\&lt;domain&gt;\&lt;group&gt;.dat. For example, domain CORP and group Sales give
    ''' Cache\CORP\Sales.dat. Zero or several selected groups only show a message.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try

            If GroupsLst.SelectedItems.Count = 1 Then
                If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache") = False Then
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Cache")
                End If

                If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text) = False Then
                    Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text)
                End If

                ' Deleted first because the writer below appends.
                If File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\" & GroupsLst.SelectedItems(0).Text & ".dat") = True Then
                    File.Delete(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\" & GroupsLst.SelectedItems(0).Text & ".dat")
                End If

                If Directory.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text) = True Then
                    Dim FILE_NAME As String = My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\" & GroupsLst.SelectedItems(0).Text & ".dat"
                    Dim objWriter = New System.IO.StreamWriter(FILE_NAME, True)
                    ' All items in UserNameLst are written, regardless of selection.
                    For y = 0 To UserNameLst.Items.Count - 1
                        objWriter.WriteLine(UserNameLst.Items(y).Text)
                    Next
                    objWriter.Close()
                End If

            End If

            If GroupsLst.SelectedItems.Count > 1 Then
                MsgBox("Please select only 1 group at a time to cache.", MsgBoxStyle.Information, "Only one group")
            End If

            If GroupsLst.SelectedItems.Count = 0 Then
                MsgBox("Please select 1 group to cache.", MsgBoxStyle.Information, "Select 1 group")
            End If

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Sub

    Private Sub SpeedyUserBtnChk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedyUserBtnChk.Click

    End Sub

#End Region

#Region "Log List"
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Has no Handles clause and only calls CheckIfDB.
        CheckIfDB()
    End Sub

    ''' <summary>
    ''' Only Yes deletes. The statement is limited to rows whose Domain equals the current domain,
    ''' and EscapeString escapes the text before it is embedded in the quoted SQL literal.
    ''' </summary>
    Private Sub DeleteAllLogFilesBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllLogFilesBtn.Click
        ' Only Yes deletes.
        If MsgBox("Are you sure you want to delete ALL log files?", MsgBoxStyle.YesNoCancel, "Are you sure") = vbYes Then
            MySQLupdateRecord("DELETE FROM logfiles WHERE Domain ='" & MySqlHelper.EscapeString(DomainsCombo.Text) & "'")
        End If
    End Sub

    ''' <summary>
    ''' Deletes each selected row from the logfiles table, then removes it from LogList.
    ''' </summary>
    Private Sub DeleteSelectedLogFilesBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectedLogFilesBtn.Click

        If MsgBox("Are you sure you want to delete the selected log files?", MsgBoxStyle.YesNoCancel, "Are you sure") = vbYes Then
            ' A row is matched on its eight shown columns (logfiles in list order); LIMIT 1 deletes
            ' one of identical rows per selected row.
            Dim LogColumns() As String = {"User", "Computer", "Domain", "Time", "Date", "LoginCode", "TypeOfLog", "PolicyApplied"}
            ' ToList copies the selection, because removing items inside the loop would otherwise
            ' change the collection being enumerated.
            For Each LogItem As ListViewItem In LogList.SelectedItems.Cast(Of ListViewItem).ToList
                ' Each row gets its own connection, which Using closes even if the command throws.
                Using cn As New MySqlConnection(LoadDBSettings())
                    ' Builds "DELETE FROM logfiles WHERE User=@User AND Computer=@Computer AND ...
                    ' AND PolicyApplied=@PolicyApplied LIMIT 1" from the array. Adding or
                    ' reordering a column only needs the array changed.
                    Dim cmd As New MySqlCommand("DELETE FROM logfiles WHERE " & String.Join(" AND ", LogColumns.Select(Function(c) c & "=@" & c)) & " LIMIT 1", cn)
                    For c As Integer = 0 To LogColumns.Length - 1
                        ' Subitem c supplies column c, so LogList's first eight columns must keep
                        ' the array's order, and a row with fewer than eight subitems throws.
                        ' Values are compared as the displayed text.
                        cmd.Parameters.AddWithValue("@" & LogColumns(c), LogItem.SubItems(c).Text)
                    Next
                    cn.Open()
                    cmd.ExecuteNonQuery()
                End Using
                ' The row leaves the list only after ExecuteNonQuery returns.
                LogItem.Remove()
            Next
        End If
    End Sub

#End Region


#Region "Check in options"

    ''' <summary>
    ''' When check-in is synced, the interval field and its seconds label are hidden; clearing the
    ''' box shows them again.
    ''' </summary>
    Private Sub SyncRemoteCheckin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncRemoteCheckin.CheckedChanged
        If SyncRemoteCheckin.Checked = True Then
            CheckInIntervalData.Visible = False
            SecondsNameLbl.Visible = False
        Else
            CheckInIntervalData.Visible = True
            SecondsNameLbl.Visible = True
        End If
    End Sub

#End Region

#Region "SubServer Connectivity"
    Private Sub ComputerInfoLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerInfoLst.SelectedIndexChanged

    End Sub

#End Region

End Class
