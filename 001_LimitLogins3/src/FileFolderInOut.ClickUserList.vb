' Responds to a selection in the user or group list by showing the chosen name, loading that
' entry's settings or falling back to global defaults, then refilling the computer list. Settings
' come from the database when CheckIfDB reports one, otherwise from an .ini file under the data
' directory's Ini\Users or Ini\Groups folder. Computers come from a parameterised computerinfo
' query filtered by domain, or, without a database, from .lgn files under Data\Logins. Under On
' Error Resume Next, a failing statement is skipped and the rest still run.
Imports System.DirectoryServices
Imports System.Security.Cryptography.MD5CryptoServiceProvider
Imports System.IO.Directory
Imports MySql.Data.MySqlClient
Imports LimitLogins3.ApplySettings
Imports System.IO
Partial Module FileFolderInOut
    ''' <summary>
    ''' strUserSelected is True when the user list drove the call and False for the group list; the
    ''' single Return yields Nothing, so callers use this only for its effects on Form1.
    ''' </summary>
    Function ClickUserList(ByVal strUserSelected As Boolean)
        ' Errors are skipped rather than raised; for example, with nothing selected,
        ' SelectedItems(0) throws and the statement reading it is passed over instead of ending
        ' the handler.
        On Error Resume Next
        'If Form is closing, or somehow has 2 selected.....
        If strUserSelected = True Then
            ' Several selected users cannot map to one settings record, so the shared defaults are
            ' shown instead.
            If Form1.UserNameLst.SelectedItems.Count > 1 Then
                Form1.UserData.Text = "Multiple Users Selected"
                SetGlobalDefaults()
            Else
                Form1.UserData.Text = Form1.UserNameLst.SelectedItems(0).Text
                If CheckIfDB() = True Then
                    ReadClientFile(Form1.UserNameLst.SelectedItems(0).Text, True)
                Else
                    ' Without a database, a user has individual settings only if
                    ' DirectoryData\Ini\Users\<name>.ini exists; otherwise the global defaults
                    ' apply.
                    If File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & Form1.UserNameLst.SelectedItems(0).Text & ".ini") Then
                        ReadClientFile(Form1.UserNameLst.SelectedItems(0).Text, True)
                    Else
                        SetGlobalDefaults()
                    End If
                End If
            End If
            ' The CAL buttons are enabled for user selections; the group branch below disables
            ' them.
            Form1.AddCALBtn.Enabled = True
            Form1.RemoveCALBtn.Enabled = True
        Else
            If Form1.GroupsLst.SelectedItems.Count > 1 Then
                Form1.UserData.Text = "Multiple Groups selected"
                SetGlobalDefaults()
            Else
                Form1.UserData.Text = Form1.GroupsLst.SelectedItems(0).Text
                If CheckIfDB() = True Then
                    ReadClientFile(Form1.GroupsLst.SelectedItems(0).Text, False)
                Else
                    If File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\" & Form1.GroupsLst.SelectedItems(0).Text & ".ini") Then
                        ReadClientFile(Form1.GroupsLst.SelectedItems(0).Text, False)
                    Else
                        SetGlobalDefaults()
                    End If
                End If
            End If
            Form1.AddCALBtn.Enabled = False
            Form1.RemoveCALBtn.Enabled = False
        End If


        ' The computer list is rebuilt on every call, so no entries carry over from a previous
        ' selection.
        Form1.ComputersLst.Items.Clear()
        'No selected Items or >2, do the same...
        Dim c As Object = 0
        ' When the speedy-users box is checked no lookup runs, the list stays empty and the total
        ' below reports zero.
        If Form1.SpeedyUserBtnChk.Checked = False Then
            If CheckIfDB() = True Then
                If strUserSelected = True Then
                    If Form1.UserNameLst.SelectedItems.Count > 0 Then
                        Dim comp As String = "SELECT * from computerinfo WHERE ("
                        Dim userValues As New List(Of String)
                        With Form1.UserNameLst.SelectedItems
                            ' c starts at 0 and advances once per selected item, so .Item(c)
                            ' follows the For Each order; i serves only as the loop variable.
                            Dim i As Object = .Item(c)
                            Dim q As Integer = 0
                            For Each i In Form1.UserNameLst.SelectedItems
                                ' The last selected name gets no trailing OR, and placeholders are
                                ' numbered by userValues.Count, which equals c here; with users a
                                ' and b the text becomes SELECT * from computerinfo WHERE
                                ' (UserName=@p0 OR UserName=@p1) AND DomainName=@domain.
                                If c = Form1.UserNameLst.SelectedItems.Count - 1 Then
                                    comp = comp & "UserName=@p" & userValues.Count
                                Else
                                    comp = comp & "UserName=@p" & userValues.Count & " OR "
                                End If
                                userValues.Add(.Item(c).Text)
                                c += 1
                            Next
                        End With
                        comp = comp & ") AND DomainName=@domain"
                        Dim connection As New MySqlConnection(MySQL.LoadDBSettings())
                        Dim command As New MySqlCommand(comp, connection)
                        ' Values are bound with the same index that numbered the placeholders, so
                        ' @p0 receives the first selected name.
                        For idx As Integer = 0 To userValues.Count - 1
                            command.Parameters.AddWithValue("@p" & idx, userValues(idx))
                        Next
                        command.Parameters.AddWithValue("@domain", Form1.DomainsCombo.Text)
                        connection.Open()
                        Dim reader As MySqlDataReader
                        reader = command.ExecuteReader

                        ' A failed open leaves reader unset; Resume Next would otherwise loop here.
                        While reader IsNot Nothing AndAlso reader.Read()
                            ' Column 1 of each matching row is listed with image index 1; entries
                            ' found from login files below use index 0.
                            Form1.ComputersLst.Items.Add(reader.GetString(1), 1)
                        End While
                        reader.Close()
                        connection.Close()
                    End If
                Else
                    ' Group lookups are governed by their own speedy-groups box, checked only on
                    ' this path.
                    If Form1.SpeedyGroupBtnChk.Checked = False Then
                        If Form1.GroupsLst.SelectedItems.Count > 0 Then
                            Dim grp As String = "SELECT * from computerinfo WHERE ("
                            Dim groupValues As New List(Of String)
                            With Form1.GroupsLst.SelectedItems
                                Dim i As Object = .Item(c)
                                Dim q As Integer = 0
                                ' Built the same way as the user query, but matching AppliedGroup.
                                For Each i In Form1.GroupsLst.SelectedItems
                                    If c = Form1.GroupsLst.SelectedItems.Count - 1 Then
                                        grp = grp & "AppliedGroup=@p" & groupValues.Count
                                    Else
                                        grp = grp & "AppliedGroup=@p" & groupValues.Count & " OR "
                                    End If
                                    groupValues.Add(.Item(c).Text)
                                    c += 1
                                Next
                            End With
                            grp = grp & ") AND DomainName=@domain"
                            Dim connection As New MySqlConnection(MySQL.LoadDBSettings())
                            Dim command As New MySqlCommand(grp, connection)
                            For idx As Integer = 0 To groupValues.Count - 1
                                command.Parameters.AddWithValue("@p" & idx, groupValues(idx))
                            Next
                            command.Parameters.AddWithValue("@domain", Form1.DomainsCombo.Text)
                            connection.Open()
                            Dim reader As MySqlDataReader
                            reader = command.ExecuteReader

                            While reader IsNot Nothing AndAlso reader.Read()
                                Form1.ComputersLst.Items.Add(reader.GetString(1), 1)
                            End While
                            reader.Close()
                            connection.Close()
                        End If
                    End If
                End If
            Else
                ' Without a database this path walks the user list's selection, whichever list
                ' triggered the call.
                With Form1.UserNameLst.SelectedItems
                    Dim i As Object = .Item(c)
                    Dim q As Integer = 0
                    For Each i In Form1.UserNameLst.SelectedItems
                        ' CurrentLoginsData is overwritten on each pass, so with several users
                        ' selected it ends up showing the last user's count.
                        Form1.CurrentLoginsData.Text = CountFiles(Form1.DirectoryData.Text & "\Data\Logins\" & .Item(c).Text, "*.lgn", False)
                        If Directory.Exists(Form1.DirectoryData.Text & "\Data\Logins\" & .Item(c).Text) Then
                            Dim foundFiles() As String = Directory.GetFiles(Form1.DirectoryData.Text & "\Data\Logins\" & .Item(c).Text, "*.lgn")
                            For Each Found As String In foundFiles
                                If Found <> "" Then
                                    Dim encFound As String = Found
                                    ' The list text is the file name without its folder, passed
                                    ' through Strip with ".lgn", while encFound keeps the full
                                    ' path for the Tag.
                                    Found = Path.GetFileName(Found)
                                    Found = Strip(Found, ".lgn")
                                    Form1.ComputersLst.Items.Add(Found, 0)
                                    ' q counts items added in this loop; because the list was
                                    ' cleared above and Sorting is left at None after each
                                    ' refresh, Items(q) is the entry just added.
                                    Form1.ComputersLst.Items(q).Tag = encFound
                                    q += 1
                                End If
                            Next
                        End If
                        c += 1
                    Next
                End With
            End If
            ' Setting Ascending sorts the current items once; switching back to None lets later
            ' Items.Add calls append at the end, which the Items(q) tagging relies on.
            Form1.ComputersLst.Sorting = SortOrder.Ascending
            Form1.ComputersLst.Refresh()
            Form1.ComputersLst.Sorting = SortOrder.None
        End If
        ' Reports however many entries either source produced, or zero when no lookup ran.
        Form1.TotalComputersData.Text = Form1.ComputersLst.Items.Count
        Return (Nothing)
    End Function

End Module
