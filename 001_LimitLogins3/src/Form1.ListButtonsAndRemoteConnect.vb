' Event handlers for the main form. They toggle a dependent checkbox from two radio buttons and
' open other forms from menu items. They select or deselect whole group, user and computer lists,
' rebuild the user list from a cache file or from per-group lookups, remove a sub-server entry,
' and launch a stored remote-connection command for each selected computer. After any change to
' the group selection, the user list is cleared, looked up again group by group, passed to
' FileFolderInOut.ClickUserList and then de-duplicated, always in that order. OverCALLimit is
' shared state read here but set elsewhere.
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reused by RefreshUserListBtn_Click for every cache line it adds, so afterwards it holds only
    ''' the last item created.
    ''' </summary>
    Public listviewitem As ListViewItem

#Region "RadioButtons"

    ''' <summary>
    ''' Holds the checked state AfterClientAwakesEnforce had just before option 2 disabled and
    ''' cleared it.
    ''' </summary>
    Private rememberSetting As Boolean
    ''' <summary>
    ''' When True, RefreshUserListBtn_Click leaves SaveBtn as it is instead of enabling it.
    ''' </summary>
    Public OverCALLimit As Boolean
    ''' <summary>
    ''' CheckedChanged fires both when option 2 is checked and when it is unchecked. Option 1
    ''' re-enables the checkbox, while option 2 disables and unchecks it, so the checkbox can never
    ''' stay on while option 2 is selected.
    ''' </summary>
    Private Sub SuspendRemoveConnectionOptn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuspendRemoveConnectionOptn2.CheckedChanged
        If SuspendRemoveConnectionOptn1.Checked Then
            AfterClientAwakesEnforce.Enabled = True
        End If
        If SuspendRemoveConnectionOptn2.Checked Then
            rememberSetting = AfterClientAwakesEnforce.Checked
            AfterClientAwakesEnforce.Enabled = False
            AfterClientAwakesEnforce.Checked = False
        End If
    End Sub
#End Region
    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        Help.Show()
    End Sub
    Private Sub SubSeverSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubSeverSetupToolStripMenuItem.Click
        AddSubServer.Show()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub
    Private Sub LanguageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageToolStripMenuItem.Click
        ChangeLanguageFrm.Show()
    End Sub
    Private Sub ChangeEmailServerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeEmailServerBtn.Click
        EmailSetup.Show()
    End Sub

#Region "Buttons"
    ''' <summary>
    ''' The same FileFolderInOut routine handles the user list in DisableUserBtn_Click; only the
    ''' list passed in differs.
    ''' </summary>
    Private Sub RemoveGroupSettingsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveGroupSettingsBtn.Click
        FileFolderInOut.RemoveUserGroup(GroupsLst)
    End Sub
    Private Sub RefreshGroupListBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshGroupListBtn.Click
        AddGroupsToListView()
    End Sub
    Private Sub SelectAllGroupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllGroupBtn.Click
        'When the select all button is clicked, all the groups will be selected.
        'The user list will then be loaded with the users of the selected groups.
        Me.Cursor = Cursors.WaitCursor
        GroupsLst.Focus()
        GroupsGrp.BackgroundImage = My.Resources.ClickGroupBackground2
        UserNameGrp.BackgroundImage = Nothing
        ' With HideSelection off, the blue highlight stays visible after focus moves to another
        ' control.
        GroupsLst.HideSelection = False
        'For Loop - Must be dimmed before the loop because they will be used outside the loop.
        Dim z As Object, SelectedGpFullName, ReturnedUsers As String
        Dim value As Object
        Dim SelectedGroup As Object
        ' The Object counter is late-bound; with 3 groups it runs 0, 1, 2 and is left at 3 after
        ' the loop.
        For value = 0 To GroupsLst.Items.Count - 1
            GroupsLst.Items(value).Selected = True
        Next value
        GroupWillBeSaved.Checked = True
        ' From here on, any runtime error is skipped and execution continues with the next
        ' statement, so the cursor reset at the end is still reached.
        On Error Resume Next
        UserNameLst.Items.Clear()
        z = 0
        ' With the speedy option checked, no per-group lookup runs; the cleared user list goes
        ' straight to ClickUserList and de-duplication.
        If SpeedyGroupBtnChk.Checked = False Then
            SelectedGroup = GroupsLst.SelectedItems.Item(value)
            ' The loop variable is not used inside the body; z walks the same selection by index,
            ' so with groups A and B selected, z is 0 for A and 1 for B.
            For Each SelectedGroup In GroupsLst.SelectedItems
                SelectedGpFullName = GroupsLst.SelectedItems.Item(z).Text
                ReturnedUsers = GetGroupUsers(DomainsCombo.Text, SelectedGpFullName)
                z += 1
            Next SelectedGroup
        End If
        FileFolderInOut.ClickUserList(False)
        ' De-duplication runs only after every group has been looked up, because lookups for
        ' several groups can return the same name.
        GeneralSystem.RemoveDuplicatesFromListBox(UserNameLst)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' After every item is deselected, SelectedItems is empty, so the lookup loop below runs zero
    ''' times and the user list ends up cleared before ClickUserList(False).
    ''' </summary>
    Private Sub DeselectAllGroupBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectAllGroupBtn.Click
        Me.Cursor = Cursors.WaitCursor
        GroupsLst.Focus()
        GroupsLst.HideSelection = False
        'For Loop - Must be dimmed before the loop because they will be used outside the loop.
        Dim z As Object, SelectedGpFullName, ReturnedUsers As String
        Dim value As Object
        Dim SelectedGroup As Object
        For value = 0 To GroupsLst.Items.Count - 1
            GroupsLst.Items(value).Selected = False
        Next value
        ' Marked for saving even though the selection was just emptied.
        GroupWillBeSaved.Checked = True
        On Error Resume Next
        UserNameLst.Items.Clear()
        z = 0
        SelectedGroup = GroupsLst.SelectedItems.Item(value)
        For Each SelectedGroup In GroupsLst.SelectedItems
            SelectedGpFullName = GroupsLst.SelectedItems.Item(z).Text
            ReturnedUsers = GetGroupUsers(DomainsCombo.Text, SelectedGpFullName)
            z += 1
        Next SelectedGroup
        FileFolderInOut.ClickUserList(False)
        GeneralSystem.RemoveDuplicatesFromListBox(UserNameLst)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DeselectAllUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeselectAllUserBtn.Click
        Me.Cursor = Cursors.WaitCursor
        UserNameLst.Focus()
        UserNameLst.HideSelection = False
        Dim value As Object
        For value = 0 To UserNameLst.Items.Count - 1
            UserNameLst.Items(value).Selected = False
        Next value
        ' Passes True, as RefreshComputerList does, whereas group-driven refreshes pass False.
        FileFolderInOut.ClickUserList(True)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Only the highlight changes here; no list is reloaded after selecting or deselecting
    ''' computers.
    ''' </summary>
    Private Sub SelectAllComputersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllComputersBtn.Click
        Me.Cursor = Cursors.WaitCursor
        ComputersLst.Focus()
        ComputersLst.HideSelection = False
        Dim value As Object
        For value = 0 To ComputersLst.Items.Count - 1
            ComputersLst.Items(value).Selected = True
        Next value
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DeSelectAllComputersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeSelectAllComputersBtn.Click
        Me.Cursor = Cursors.WaitCursor
        ComputersLst.Focus()
        ComputersLst.HideSelection = False
        Dim value As Object
        For value = 0 To ComputersLst.Items.Count - 1
            ComputersLst.Items(value).Selected = False
        Next value
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DisableUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableUserBtn.Click
        FileFolderInOut.RemoveUserGroup(UserNameLst)
    End Sub
    Private Sub RefreshUserListBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshUserListBtn.Click
        ' The list is hidden and form layout suspended while it is rebuilt, then both are restored
        ' at the end. The cursor is reset to Default even though this handler never sets it to
        ' Wait.
        UserNameLst.Visible = False
        UserNameLst.Refresh()
        Me.SuspendLayout()
        If OverCALLimit = False Then
            SaveBtn.Enabled = True
        End If
        On Error Resume Next
        UserNameLst.Items.Clear()
        Dim CompLst As Object
        Dim CompLine As String
        Dim z, lvi As Object, SelectedGpFullName, ReturnedUsers As String
        ' Filter index 3 reads users from a cache file only when exactly one group is selected,
        ' for example AppDir\Cache\CORP\Staff.dat for domain CORP and group Staff. With no group,
        ' several groups or no file, the list stays empty.
        If Me.UsersFilterCmbo.SelectedIndex = 3 Then
            If Me.GroupsLst.SelectedItems.Count = 1 Then
                If IO.File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\" & Me.GroupsLst.SelectedItems(0).Text & ".dat") = True Then
                    CompLst = New IO.StreamReader(My.Application.Info.DirectoryPath & "\Cache\" & DomainsCombo.Text & "\" & Me.GroupsLst.SelectedItems(0).Text & ".dat")
                    CompLine = CompLst.ReadLine
                    ' ReadLine returns Nothing at end of stream, which ends the loop. Each line,
                    ' including a blank one, becomes an item with image index 4.
                    Do Until CompLine Is Nothing
                        listviewitem = New ListViewItem(CompLine, 4)
                        UserNameLst.Items.Add(listviewitem)
                        CompLine = CompLst.ReadLine
                    Loop
                    CompLst.Close()
                End If
            End If
        Else
            ' Every other filter looks up each selected group in turn, using the same
            ' index-walking pattern as SelectAllGroupBtn_Click.
            z = 0
            lvi = GroupsLst.SelectedItems.Item(z)
            For Each lvi In GroupsLst.SelectedItems
                SelectedGpFullName = GroupsLst.SelectedItems.Item(z).Text
                ReturnedUsers = GetGroupUsers(DomainsCombo.Text, SelectedGpFullName)
                z += 1
            Next lvi
        End If
        ' Both branches end with the same ClickUserList(False) and de-duplication steps.
        FileFolderInOut.ClickUserList(False)
        GeneralSystem.RemoveDuplicatesFromListBox(UserNameLst)
        Me.ResumeLayout()
        UserNameLst.Visible = True
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub RefreshComputerList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshComputerList.Click
        FileFolderInOut.ClickUserList(True)
    End Sub
    Private Sub ComputersLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputersLst.SelectedIndexChanged
    End Sub
    Private Sub AddSubServerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSubServerBtn.Click
        AddSubServer.Show()
    End Sub
    Private Sub Configuration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Configuration.Click
        Wizard.Show()
    End Sub
    Private Sub RemoveSubServerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSubServerBtn.Click
        ' Only Yes proceeds; No and Cancel both leave everything unchanged.
        If MsgBox("Are you sure you want to remove the " & SubServerCmbo.Text & " SubServer from the Administrator Console?", MsgBoxStyle.YesNoCancel, "Are you sure?") = MsgBoxResult.Yes Then
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainsCombo.Text & "\" & SubServerCmbo.Text & ".sub") Then
                IO.File.Delete(My.Application.Info.DirectoryPath & "\Ini\SubServers\" & DomainsCombo.Text & "\" & SubServerCmbo.Text & ".sub")
            End If
            ' The entry leaves the combo box even when no .sub file existed. The first remaining
            ' entry is then selected, and none is selected once the list is empty.
            SubServerCmbo.Items.Remove(SubServerCmbo.SelectedItem)
            If SubServerCmbo.Items.Count > 0 Then
                SubServerCmbo.SelectedItem = SubServerCmbo.Items(0)
            End If
        End If
    End Sub
#End Region

#Region "Register"
    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        Register.Show()
    End Sub
#End Region

#Region "Remote Connect"

    ''' <summary>
    ''' An empty stored setting opens the setup form instead of connecting, so a selection is
    ''' required only once a command is stored.
    ''' </summary>
    Private Sub RemoteConnectBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteConnectBtn.Click
        Try
            If GetSetting("Settings", "Preferences", "RemoteConnection", "") = "" Then
                AddRemoteConnection.Show()
            Else
                If ComputersLst.SelectedItems.Count < 1 Then
                    MsgBox("You must select at least 1 computer from the list.", MsgBoxStyle.Information, "Select a computer")
                    Exit Sub
                End If
                Dim lvi, ConPath
                Dim value As Object
                value = 0
                ' The stored command is decrypted once, before the loop, and reused for every
                ' computer.
                ConPath = Crypto.Decrypt(GetSetting("Settings", "Preferences", "RemoteConnection", ""), "<encryption-key>")

                lvi = ComputersLst.SelectedItems(value)
                For Each lvi In ComputersLst.SelectedItems
                    ' The computer name is appended directly with no separator. If the decrypted
                    ' text were "tool.exe /host:" and the computer PC1, the command run would be
                    ' "tool.exe /host:PC1"; one process is started per selected computer.
                    Shell(ConPath & ComputersLst.SelectedItems(value).Text, AppWinStyle.NormalFocus)
                    value += 1
                Next lvi
            End If
        Catch ex As Exception
            ' Any exception, such as Shell failing to start the program, is only written to the
            ' error log. Computers later in the selection are then not launched, because the
            ' exception leaves the loop.
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")

        End Try
    End Sub
    Private Sub SetTheRemoteApplicationPathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTheRemoteApplicationPathToolStripMenuItem.Click
        AddRemoteConnection.Show()
    End Sub
    ''' <summary>
    ''' Works like RemoteConnectBtn_Click, except that it uses ComputerInfoLst and appends the third
    ''' column's text rather than the item text.
    ''' </summary>
    Private Sub ConnectByIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectByIP.Click
        Try
            If GetSetting("Settings", "Preferences", "RemoteConnection", "") = "" Then
                AddRemoteConnection.Show()
            Else
                If ComputerInfoLst.SelectedItems.Count < 1 Then
                    MsgBox("You must select at least 1 computer from the list.", MsgBoxStyle.Information, "Select a computer")
                    Exit Sub
                End If
                Dim lvi, ConPath
                Dim value As Object
                value = 0
                ConPath = Crypto.Decrypt(GetSetting("Settings", "Preferences", "RemoteConnection", ""), "<encryption-key>")

                lvi = ComputerInfoLst.SelectedItems(value)
                For Each lvi In ComputerInfoLst.SelectedItems
                    ' SubItems(2) is the third column; a row with fewer columns throws, which the
                    ' Catch below logs.
                    Shell(ConPath & ComputerInfoLst.SelectedItems(value).SubItems(2).Text, AppWinStyle.NormalFocus)
                    value += 1
                Next lvi
            End If
        Catch ex As Exception
            FileFolderInOut.WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
    End Sub
#End Region
End Class
