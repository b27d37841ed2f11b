' A4-A6: the directory's groups and a group's members are listed, and a policy saved for a user
' reads back into the editor, in share mode and then in database mode; defaults and copy/paste;
' the group sort turned off; a policy removed.
Public Class PolicyTests
    Inherits MarshalByRefObject

    ' Saves limit 3 / Reboot for the selected entry, resets the editor, selects it again.
    Private Function SaveAndReadBack(ByVal main As Form1, ByVal list As ListView, ByVal name As String) As String
        Dim entry As ListViewItem = list.FindItemWithText(name)
        entry.Selected = True
        If list Is main.UserNameLst Then main.UserWillBeSaved.Checked = True Else main.GroupWillBeSaved.Checked = True
        main.LimitOfLoginsCmbo.Text = "3"
        main.RebootOptn.Checked = True
        main.SaveBtn.PerformClick()
        main.LimitOfLoginsCmbo.Text = "1"
        main.LogOffOptn.Checked = True
        FileFolderInOut.ClickUserList(list Is main.UserNameLst)
        Return main.UserData.Text & " " & main.LimitOfLoginsCmbo.Text & " " & main.RebootOptn.Checked & " " & entry.ImageIndex
    End Function

    Public Function Run(ByVal share As String) As String()
        Dim main As Form1 = FirstRun(share, "localhost")
        main.ADAccessCmbo.SelectedItem = main.ADAccessCmbo.Items(1)
        Dim groups As String = String.Join(",", main.GroupsLst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        ' Unchecking the sort button leaves the list unsorted.
        main.AlphabetizeGroupsBtn.PerformClick()
        groups &= " " & main.GroupsLst.Sorting.ToString
        main.GroupsLst.FindItemWithText("sales").Selected = True
        main.GroupWillBeSaved.Checked = True
        FileFolderInOut.ClickUserList(False)
        GetGroupUsers("localhost", "sales")
        Dim members As String = String.Join(",", main.UserNameLst.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Dim seen As New List(Of String) From {groups, members, SaveAndReadBack(main, main.UserNameLst, "bob")}
        ' bob's policy becomes the default and is copied onto alice, who has none.
        main.SaveAsDefaultSettingsToolStripMenuItem.PerformClick()
        main.CopyUserSettings.PerformClick()
        main.UserNameLst.FindItemWithText("bob").Selected = False
        main.UserNameLst.FindItemWithText("alice").Selected = True
        main.LimitOfLoginsCmbo.Text = "1"
        FileFolderInOut.ClickUserList(True)
        Dim defaulted As String = main.LimitOfLoginsCmbo.Text
        main.LimitOfLoginsCmbo.Text = "1"
        main.PasteUserSettings.PerformClick()
        main.LimitOfLoginsCmbo.Text = "1"
        FileFolderInOut.ClickUserList(True)
        seen.Add(defaulted & " " & main.LimitOfLoginsCmbo.Text & " " & File.Exists(share & "/Ini/Users/alice.ini"))
        UseDatabase(main)
        seen.Add(SaveAndReadBack(main, main.GroupsLst, "sales"))
        ' Removing Everyone (no policy) with sales clears sales too.
        main.GroupsLst.FindItemWithText("Everyone").Selected = True
        Answer("Yes")
        main.RemoveGroupSettingsBtn.PerformClick()
        seen.Add(main.GroupsLst.FindItemWithText("sales").ImageIndex)
        Return seen.ToArray
    End Function

    ' With the database server out of reach (nothing listens on 127.0.0.2), a save is logged as
    ' failed, and a user's computers are listed as none instead of the console hanging.
    Public Function Unreachable(ByVal share As String) As String()
        Dim main As Form1 = FirstRun(share, "localhost")
        UseDatabase(main, "127.0.0.2")
        main.UserNameLst.Items.Add("bob").Selected = True
        main.UserWillBeSaved.Checked = True
        main.SaveBtn.PerformClick()
        FileFolderInOut.ClickUserList(True)
        Return {File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "AdminError.log").Contains("MySQLupdateRecord"), main.ComputersLst.Items.Count}
    End Function

    <Fact>
    Public Sub UnreachableDatabaseIsLoggedAndListsNothing()
        Dim folder As String = Nothing
        Assert.Equal({"True", "0"}, Start(Of PolicyTests)(folder).Unreachable(Path.Combine(folder, "share")))
    End Sub

    <Fact>
    Public Sub PolicySavedForUserAndGroupReadsBack()
        Dim folder As String = Nothing
        Dim seen() As String = Start(Of PolicyTests)(folder).Run(Path.Combine(folder, "share"))
        Assert.Equal({"accounting,domain admins,Everyone,helpdesk,sales None", "alice,bob", "bob 3 True 0", "3 3 True", "sales 3 True 0", "1"}, seen)
    End Sub
End Class
