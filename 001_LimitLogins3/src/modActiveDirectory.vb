' Wraps System.DirectoryServices lookups for the current Windows user, the domain's groups and
' group members, and fills the Windows Forms lists on Form1 and RestrictUsers with the results.
' Identity helpers for the login, domain, machine and full name feed the other methods: IsMember
' combines GetDomainName and GetLoginName to read the user's memberOf values, and GetUserName
' backs the first-name and last-name splitters. GetGroupUsers and AddGroupsToListView take their
' choices from Form1's controls (directory mode, filters, search text, domain). They mark each
' name by whether stored settings exist for it. That means a clientsettings row in MySQL when
' CheckIfDB returns True, or an .ini file under Form1.DirectoryData otherwise. These UI-bound
' methods read Form1's combo boxes directly, so those controls must already hold their items and a
' domain name before any call.
Imports System.DirectoryServices
Imports System.Text
Imports System.Net

Module modActiveDirectory

    'Returns a users full name
    Function GetUserName(Optional ByVal strLoginName As String = "", Optional ByVal strDomainName As String = "") As String
        ' The parameterless instance makes sure objUser is not Nothing in the Finally block, even
        ' if the path constructor inside the Try throws.
        Dim objUser As DirectoryEntry = New DirectoryEntry()
        Dim strUserObject As String
        Dim strFullName As String
        Dim objADUser As Object
        Dim strDomain As String
        Dim strLogin As String

        If strDomainName = "" Then
            strDomain = GetDomainName()
        Else
            strDomain = strDomainName
        End If

        If strLoginName = "" Then
            strLogin = GetLoginName()
        Else
            strLogin = strLoginName
        End If

        strUserObject = "WinNT://" & strDomain & "/" & strLogin

        Try
            objUser = New DirectoryEntry(strUserObject)
            ' Invoke calls the native ADSI Get method by name. The value comes back as Object and
            ' is converted to text with CStr.
            objADUser = objUser.Invoke("Get", New Object() {"FullName"})
            strFullName = CStr(objADUser)
        Catch ex As Exception
            strFullName = ""
        Finally
            objUser.Close()
            objUser.Dispose()
        End Try

        Return strFullName
    End Function

    ''' <summary>
    ''' Returns the text before the first space, so "First Middle Last" gives "First". Blank input
    ''' is replaced by the current user's full name from GetUserName. A name with no space is
    ''' returned whole, so a one-word name is both the first and the last name.
    ''' </summary>
    Function GetUserFirstName(Optional ByVal strFullName As String = "") As String

        ' Trim is used only for the emptiness test, and the string used afterwards keeps any
        ' leading space. For " First Last", IndexOf returns 0, so Substring(0, 0) yields "".
        If strFullName.Trim = "" Then
            strFullName = GetUserName()
        End If

        If strFullName.IndexOf(" ") >= 0 Then
            Return strFullName.Substring(0, strFullName.IndexOf(" ")).Trim()
        Else
            Return strFullName
        End If

    End Function

    ''' <summary>
    ''' Returns everything after the first space, trimmed, so "First Middle Last" gives "Middle
    ''' Last". It follows the same blank-input and no-space rules as GetUserFirstName.
    ''' </summary>
    Function GetUserLastName(Optional ByVal strFullName As String = "") As String

        If strFullName.Trim = "" Then
            strFullName = GetUserName()
        End If

        If strFullName.IndexOf(" ") >= 0 Then
            Return strFullName.Substring(strFullName.IndexOf(" ") + 1).Trim()
        Else
            Return strFullName
        End If

    End Function

    Function GetLoginName() As String
        Dim strLoginName As String

        ' Environment.UserName is the account name of the running process, without a domain
        ' prefix.
        strLoginName = Environment.UserName

        Return strLoginName
    End Function

    Function GetDomainName() As String
        Dim strDomain As String

        strDomain = System.Security.Principal.WindowsIdentity.GetCurrent().Name
        strDomain = Mid(strDomain, 1, Math.Max(InStr(strDomain, "\") - 1, 0))

        Return strDomain
    End Function

    Function GetComputerName() As String
        Dim strComputerName As String

        ' Environment.MachineName is the local computer's NetBIOS name.
        strComputerName = Environment.MachineName

        Return strComputerName
    End Function

    Function AuthenticateUser(ByVal strDomain As String, _
                             ByVal strLoginName As String, _
                             ByVal strPassword As String) As Boolean

        Dim blnResult As Boolean = False

        Try

            ' An empty password binds unauthenticated, which proves nothing, so it gives False.
            If strPassword = "" Then Return False
            Dim objEntry As System.DirectoryServices.DirectoryEntry = New System.DirectoryServices.DirectoryEntry("LDAP://" & strDomain, strLoginName, strPassword)
            Dim objSearcher As System.DirectoryServices.DirectorySearcher = New System.DirectoryServices.DirectorySearcher(objEntry)
            ' The search result itself is never inspected; only whether FindOne throws decides the
            ' outcome.
            Dim objResults As System.DirectoryServices.SearchResult = objSearcher.FindOne()

            'If everything ran smooth
            blnResult = True

        Catch ex As Exception
            blnResult = False
        End Try

        Return blnResult
    End Function

    ''' <summary>
    ''' Looks up the account by sAMAccountName and returns the first name component of each memberOf
    ''' value. The names are separated by vbCrLf and the whole string is trimmed at the end. Returns
    ''' Nothing when no account matches or a value has no "=", and "" for an account with no groups.
    ''' Errors are shown in a message box, and the names collected up to that point are still
    ''' returned.
    ''' </summary>
    Function GetUserGroups(ByVal strDomain As String, _
                          ByVal strLoginName As String) As String

        Dim dirEntry = New System.DirectoryServices.DirectoryEntry("LDAP://" & strDomain)
        Dim srch As System.DirectoryServices.DirectorySearcher = New System.DirectoryServices.DirectorySearcher(dirEntry)
        Dim strBack As String
        Dim intB As Integer
        Dim intC As Integer
        Dim intA As Integer

        srch.Filter = "saMAccountName=" & strLoginName
        ' Only memberOf is loaded. It holds one distinguished name for each group the account
        ' directly belongs to.
        srch.PropertiesToLoad.Add("memberOf")
        Dim res As SearchResult
        Dim Groups As System.Text.StringBuilder = New Text.StringBuilder

        Try
            res = srch.FindOne()

            If res Is Nothing Then
                Return Nothing
            End If

            For intA = 0 To res.Properties("memberOf").Count - 1
                strBack = res.Properties("memberOf")(intA)

                ' Both searches start at index 1. For "CN=Sales,OU=Groups,DC=example,DC=com", "="
                ' is at 2 and "," is at 8, so Substring(3, 5) gives "Sales".
                intC = strBack.IndexOf("=", 1)
                intB = strBack.IndexOf(",", 1)
                If intC = -1 Then Return Nothing
                Groups.Append(strBack.Substring(intC + 1, intB - intC - 1))
                Groups.Append(vbCrLf)
            Next
        Catch ex As Exception
            MessageBox.Show("Error in GetUserGroups Function" & vbCrLf & vbCrLf & ex.Message, _
                          "Active Directory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Groups.ToString.Trim()
    End Function

    ''' <summary>
    ''' Reports whether the current user's memberOf values include groupName, compared
    ''' case-insensitively, with names parsed as in GetUserGroups. No return type is declared, so
    ''' the result is an Object. It is True or False normally, and Nothing when no account matches
    ''' or an entry has no "=". Nothing converts to False where a Boolean is expected.
    ''' </summary>
    Function IsMember(ByVal groupName As String)

        Dim strDomainName As String
        strDomainName = GetDomainName()
        ' An identity without DOMAIN\ (Mono's) names no domain: the console's own domain is asked.
        If strDomainName = "" Then strDomainName = Form1.DomainsCombo.Text

        Dim userName As Object = GetLoginName()
        Dim boolUserFlag As Boolean = False

        Dim dirEntry = New System.DirectoryServices.DirectoryEntry("LDAP://" & strDomainName)
        Dim srch As System.DirectoryServices.DirectorySearcher = New System.DirectoryServices.DirectorySearcher(dirEntry)
        Dim Groups As System.Text.StringBuilder = New System.Text.StringBuilder
        ' The login from GetLoginName is matched against sAMAccountName, the pre-Windows 2000
        ' logon name without a domain part.
        srch.Filter = "saMAccountName=" & userName
        srch.PropertiesToLoad.Add("memberOf")

        Dim res As SearchResult
        Dim intA, intB, intC As Integer
        Dim strBack As String

        Try
            res = srch.FindOne()

            If res Is Nothing Then
                Return Nothing
            End If

            For intA = 0 To res.Properties("memberOf").Count - 1
                strBack = res.Properties("memberOf")(intA)

                intC = strBack.IndexOf("=", 1)
                intB = strBack.IndexOf(",", 1)

                ' Returning here ends the check even if an earlier entry already matched.
                If intC = -1 Then Return Nothing

                Groups.Append(strBack.Substring(intC + 1, intB - intC - 1))
                Groups.Append(vbCrLf)

                ' Both sides are lowercased, so the entry "CN=Sales,..." matches a groupName of
                ' "sales" or "SALES".
                If LCase(strBack.Substring(intC + 1, intB - intC - 1)) = LCase(groupName) Then
                    boolUserFlag = True
                End If

            Next
        Catch ex As Exception
            MessageBox.Show("Error in GetUserGroups Function" & vbCrLf & vbCrLf & ex.Message, _
                          "Active Directory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' memberOf does not list a user's primary group, which is usually Domain Users. These two
        ' names therefore answer True once the search has found the account.
        If LCase(groupName) = "domain users" Or LCase(groupName) = "users" Then
            'Always true
            Return True
        End If

        Return boolUserFlag

    End Function

    Function GetAllGroups(ByVal strDomain As String) As String()

        Dim rootDSE As New DirectoryEntry("LDAP://" & strDomain)
        Dim srch As New DirectorySearcher(rootDSE, "(objectCategory=group)")
        Dim res As SearchResultCollection = srch.FindAll

        Dim sr As SearchResult
        Dim sGroups As ArrayList = New ArrayList

        Try
            For Each sr In res
                ' name is single-valued, and (0) takes that value. A result without a name throws
                ' into the Catch.
                sGroups.Add(sr.Properties("name")(0).ToString)
            Next

            sGroups.Sort()
        Catch ex As Exception
        End Try

        Return DirectCast(sGroups.ToArray(GetType(String)), String())

    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted literal in the clientsettings queries. Nothing becomes
    ''' "", and other objects, such as directory property values, are converted with CStr before
    ''' MySqlHelper escapes quotes and backslashes.
    ''' </summary>
    Private Function EscapeSql(ByVal value As Object) As String
        If value Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(value))
    End Function

    ''' <summary>
    ''' Escapes a value for an LDAP search filter (RFC 4515), so that \, *, ( and ) in a search text
    ''' or group name are matched as written.
    ''' </summary>
    Private Function EscapeLdap(ByVal value As String) As String
        ' The backslash is replaced first. If it were replaced later, it would double the
        ' backslashes that the other replacements add. For example, "a*(b" becomes "a\2a\28b".
        Return value.Replace("\", "\5c").Replace("*", "\2a").Replace("(", "\28").Replace(")", "\29")
    End Function

    ''' <summary>
    ''' Adds the lowercased account names of strGroupName's members in strDomain to
    ''' Form1.UserNameLst and always returns Nothing. Item 0 of ADAccessCmbo selects the WinNT
    ''' provider and item 1 selects LDAP. CheckIfDB decides whether "has settings" means a
    ''' clientsettings row or an Ini\Users\&lt;name&gt;.ini file. Each name gets image index 0 when
    ''' settings exist and 1 when they don't. UsersFilterCmbo index 0 keeps both kinds, 1 keeps only
    ''' the first and 2 only the second. Items are only added here, never cleared, and with no Try,
    ''' directory errors go to the caller.
    ''' </summary>
    Function GetGroupUsers(ByVal strDomain As String, ByVal strGroupName As String) As String

        If CheckIfDB() = True Then

            ' The two provider blocks are separate If statements, and only the one matching the
            ' selected item runs.
            If Form1.ADAccessCmbo.SelectedItem = Form1.ADAccessCmbo.Items(0) Then ''WinNT
                ' The name "Everyone" is looked up as the "domain users" group under this
                ' provider.
                If strGroupName = "Everyone" Then
                    strGroupName = "domain users"

                Else
                    'no change needed
                End If

                Dim directory As DirectoryEntry = New DirectoryEntry("WinNT://" + strDomain)
                ' Children.Find throws when no group of that name exists in the domain.
                Dim group As DirectoryEntry = directory.Children.Find(strGroupName, "group")

                ' The ADSI members method returns an enumerable collection of native objects. Each
                ' one is wrapped in a DirectoryEntry to read its Name, which under WinNT is the
                ' account name.
                Dim members As Object = group.Invoke("members", Nothing)
                For Each member As Object In DirectCast(members, IEnumerable)
                    Dim memberEntry As New DirectoryEntry(member)

                    ' The search text is applied here on the client, as a case-insensitive
                    ' substring of the name. An empty search text matches every name.
                    If Form1.SearchUsersBtn.Checked = True Then
                        If LCase(memberEntry.Name).Contains(LCase(Form1.UserSearchTxt.Text)) Then

                            ' A count above 0 means a stored 'User' row exists for this lowercased
                            ' name. The row is keyed by the domain shown in DomainsCombo, not by
                            ' strDomain.
                            If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(memberEntry.Name)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                ' Filter index 0 shows everyone and 1 shows only names with
                                ' settings, so index 2 never reaches this Add.
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 1)
                                End If
                            End If
                        End If

                    Else

                        ' Same settings check and filter as above, without the search-text test.
                        If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(memberEntry.Name)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                            If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 0)
                            End If
                        Else
                            If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 1)
                            End If
                        End If

                    End If

                Next
            End If

            ' The LDAP provider uses the domain's DNS or server name in strDomain as the search
            ' root.
            If Form1.ADAccessCmbo.SelectedItem = Form1.ADAccessCmbo.Items(1) Then 'Active Directory
                If strGroupName = "Everyone" Then

                    Dim fullUsers As New List(Of String)
                    Dim directory As DirectoryEntry = New DirectoryEntry("LDAP://" + strDomain)
                    Dim dirSearcher As New DirectorySearcher(directory)
                    ' A non-zero PageSize turns on paged searching, so FindAll returns more users
                    ' than the server's per-query size limit, 1000 at a time.
                    dirSearcher.PageSize = 1000

                    If Form1.SearchUsersBtn.Checked = True Then
                        ' The search text is applied by the server here. For text "ad" the last
                        ' clause is (sAMAccountName=*ad*), a substring match. EscapeLdap makes a
                        ' typed * or ( match literally.
                        dirSearcher.Filter = "(&(objectCategory=person)(objectClass=user)(sAMAccountName=*" & EscapeLdap(Form1.UserSearchTxt.Text) & "*))"
                    Else
                        dirSearcher.Filter = "(&(objectCategory=person)(objectClass=user))"
                    End If

                    Dim sr As SearchResult

                    For Each sr In dirSearcher.FindAll
                        ' On this path the LDAP filter already applied the search text, so both
                        ' branches below run the same checks.
                        If Form1.SearchUsersBtn.Checked = True Then

                            ' Each GetDirectoryEntry call creates and binds a new entry to read
                            ' sAMAccountName, which is then lowercased for both the query and the
                            ' list.
                            If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 1)
                                End If
                            End If
                        Else

                            If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 1)
                                End If
                            End If

                        End If

                    Next

                Else

                    ' Any group other than "Everyone" is found by its CN, and its member attribute
                    ' is then read.
                    Dim GroupSearch As New DirectorySearcher()
                    Dim GroupEntry As New DirectoryEntry("LDAP://" & strDomain)
                    With GroupSearch
                        .SearchRoot = GroupEntry
                        ' The group name must equal the group's CN. It is escaped so that
                        ' characters such as ( or * in a name are matched as written.
                        .Filter = "(&(ObjectClass=Group)(CN=" & EscapeLdap(strGroupName) & "))"
                    End With
                    ' member holds the distinguished names of the group's direct members. FindOne
                    ' returns Nothing when no group has that CN, and the chained GetDirectoryEntry
                    ' call then throws to the caller.
                    Dim GroupNames As Object = GroupSearch.FindOne.GetDirectoryEntry.Properties("member")
                    For Each UserEntry As Object In DirectCast(GroupNames, IEnumerable)

                        Dim UsersEntry As New DirectoryEntry("LDAP://" & strDomain & "/" & CStr(UserEntry))

                        If Form1.SearchUsersBtn.Checked = True Then
                            ' Name here is the relative name, for example "cn=user one" after
                            ' lowercasing. The search text is matched against that, not against
                            ' sAMAccountName, so a text of "cn=" matches every member.
                            If LCase(UsersEntry.Name).Contains(LCase(Form1.UserSearchTxt.Text)) Then


                                If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(UsersEntry.Properties("sAMAccountName").Value)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                    If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 0)
                                    End If
                                Else
                                    If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 1)
                                    End If
                                End If

                            End If
                        Else
                            If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(LCase(UsersEntry.Properties("sAMAccountName").Value)) & "' AND dbTypeOfUserGroup = 'User' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then

                                    ' Only on this path are members with an empty or missing
                                    ' sAMAccountName skipped. A missing value is Nothing, and
                                    ' Nothing compares equal to "" here.
                                    If UsersEntry.Properties("sAMAccountName").Value = "" Then
                                    Else
                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 1)
                                    End If

                                End If
                            End If
                        End If
                    Next
                End If
            End If
        Else

            If Form1.ADAccessCmbo.SelectedItem = Form1.ADAccessCmbo.Items(0) Then 'Windows NT
                If strGroupName = "Everyone" Then
                    ' As in the database branch, "Everyone" is looked up as the "domain users"
                    ' group.
                    strGroupName = "domain users"

                Else
                    'no change needed
                End If

                Dim directory As DirectoryEntry = New DirectoryEntry("WinNT://" + strDomain)
                Dim group As DirectoryEntry = directory.Children.Find(strGroupName, "group")

                Dim members As Object = group.Invoke("members", Nothing)
                For Each member As Object In DirectCast(members, IEnumerable)
                    Dim memberEntry As New DirectoryEntry(member)

                    If Form1.SearchUsersBtn.Checked = True Then
                        ' Client-side case-insensitive substring test, as in the WinNT database
                        ' branch above.
                        If LCase(memberEntry.Name).Contains(LCase(Form1.UserSearchTxt.Text)) Then


                            If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(memberEntry.Name) & ".ini") Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then

                                    Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 0)

                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 1)
                                End If
                            End If

                        End If
                    Else

                        If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(memberEntry.Name) & ".ini") Then
                            If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then

                                Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 0)

                            End If
                        Else
                            If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                Form1.UserNameLst.Items.Add(LCase(memberEntry.Name), 1)
                            End If
                        End If

                    End If

                Next
            End If

            If Form1.ADAccessCmbo.SelectedItem = Form1.ADAccessCmbo.Items(1) Then 'Active Directory

                ' The LDAP part of the ini-file branch follows the database version step for step,
                ' with File.Exists in place of the row count.
                If strGroupName = "Everyone" Then

                    Dim fullUsers As New List(Of String)
                    Dim directory As DirectoryEntry = New DirectoryEntry("LDAP://" + strDomain)
                    Dim dirSearcher As New DirectorySearcher(directory)
                    ' Paged search in pages of 1000, as in the database branch.
                    dirSearcher.PageSize = 1000

                    If Form1.SearchUsersBtn.Checked = True Then
                        ' Server-side substring match on sAMAccountName with the escaped search
                        ' text, so both branches of the loop below apply the same file check.
                        dirSearcher.Filter = "(&(objectCategory=person)(objectClass=user)(sAMAccountName=*" & EscapeLdap(Form1.UserSearchTxt.Text) & "*))"
                    Else
                        dirSearcher.Filter = "(&(objectCategory=person)(objectClass=user))"
                    End If

                    Dim sr As SearchResult

                    For Each sr In dirSearcher.FindAll
                        If Form1.SearchUsersBtn.Checked = True Then

                            ' The file name is built from the lowercased sAMAccountName, so
                            ' account names are matched against lowercase ini file names.
                            If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value) & ".ini") Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 1)
                                End If
                            End If
                        Else

                            If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value) & ".ini") Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 0)
                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                    Form1.UserNameLst.Items.Add(LCase(sr.GetDirectoryEntry.Properties("sAMAccountName").Value), 1)
                                End If
                            End If

                        End If

                    Next

                Else

                    ' A named group is found by its escaped CN, then its member distinguished
                    ' names are bound one by one, as in the database branch.
                    Dim GroupSearch As New DirectorySearcher()
                    Dim GroupEntry As New DirectoryEntry("LDAP://" & strDomain)
                    With GroupSearch
                        .SearchRoot = GroupEntry
                        .Filter = "(&(ObjectClass=Group)(CN=" & EscapeLdap(strGroupName) & "))"
                    End With
                    ' Throws to the caller when no group has that CN, because FindOne then returns
                    ' Nothing.
                    Dim GroupNames As Object = GroupSearch.FindOne.GetDirectoryEntry.Properties("member")
                    For Each UserEntry As Object In DirectCast(GroupNames, IEnumerable)

                        Dim UsersEntry As New DirectoryEntry("LDAP://" & strDomain & "/" & CStr(UserEntry))

                        If Form1.SearchUsersBtn.Checked = True Then
                            ' The search text is matched against the member's relative name, for
                            ' example "cn=user one", not against the account name.
                            If LCase(UsersEntry.Name).Contains(LCase(Form1.UserSearchTxt.Text)) Then

                                If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(UsersEntry.Properties("sAMAccountName").Value) & ".ini") Then
                                    If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then

                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 0)

                                    End If
                                Else
                                    If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then
                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 1)
                                    End If
                                End If

                            End If
                        Else
                            If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & LCase(UsersEntry.Properties("sAMAccountName").Value) & ".ini") Then
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 1 Then

                                    Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 0)

                                End If
                            Else
                                If Form1.UsersFilterCmbo.SelectedIndex = 0 Or Form1.UsersFilterCmbo.SelectedIndex = 2 Then

                                    ' Members without an account name are left out only on this
                                    ' unstored path, as in the database branch.
                                    If UsersEntry.Properties("sAMAccountName").Value = "" Then
                                    Else
                                        Form1.UserNameLst.Items.Add(LCase(UsersEntry.Properties("sAMAccountName").Value), 1)
                                    End If

                                End If
                            End If
                        End If

                    Next
                End If
            End If
        End If

        ' The output is the list items; the declared String result is always Nothing.
        Return Nothing

    End Function

    ''' <summary>
    ''' Rebuilds Form1.GroupsLst with one "Groups" column. The list comes from a cached group file
    ''' when GroupsFilterCmbo index 3 is chosen and the file exists. Otherwise it comes from every
    ''' group under the domain in DomainsCombo, plus an "Everyone" row. Groups with stored settings
    ''' get image 0 and the others image 1. GroupsFilterCmbo index 0 shows both, 1 shows only the
    ''' first and 2 only the second.
    ''' </summary>
    Function AddGroupsToListView()

        ' Any failing statement is skipped and execution continues at the next one. A failed
        ' directory, database or file call therefore leaves a partial list instead of an error.
        On Error Resume Next

        ' ListView.Clear removes the columns as well as the items, so the "Groups" column is added
        ' again on every call.
        Form1.GroupsLst.Clear()

        Form1.columnheader = New System.Windows.Forms.ColumnHeader()
        Form1.columnheader.Text = "Groups"
        Form1.GroupsLst.Columns.Add(Form1.columnheader)

        ' Index 3 with the cache file present reads <app folder>\Cache\<domain>\Groups.ini, one
        ' group per line with image 8, with no directory or settings lookup. If the file is
        ' missing, index 3 falls to the Else, where none of the 0/1/2 tests match, so the list
        ' ends up empty.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "\Cache\" & Form1.DomainsCombo.Text & "\Groups.ini") = True And Form1.GroupsFilterCmbo.SelectedIndex = 3 Then 'Groups View

            Dim objReader3 As Object, sLine3 As String

            objReader3 = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Cache\" & Form1.DomainsCombo.Text & "\Groups.ini")
            sLine3 = objReader3.ReadLine()
            Do Until sLine3 Is Nothing

                Form1.listviewitem = New System.Windows.Forms.ListViewItem(sLine3, 8)
                Form1.GroupsLst.Items.Add(Form1.listviewitem)
                sLine3 = objReader3.ReadLine()

            Loop


            objReader3.Close()
        Else

            If CheckIfDB() = True Then

                If Form1.GroupsFilterCmbo.SelectedIndex = 1 Then '(ALL Groups View)
                    ' "Everyone" is checked under its own capitalized name, while directory groups
                    ' below are stored and checked in lowercase.
                    If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = 'Everyone' AND dbTypeOfUserGroup = 'Group' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                        ' Filter 1 shows "Everyone" only when a row exists, with image 3.
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 3)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    End If
                End If

                ' Filter 0 always shows "Everyone": image 2 without a stored row, image 3 with
                ' one.
                If Form1.GroupsFilterCmbo.SelectedIndex = 0 Then
                    If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = 'Everyone' AND dbTypeOfUserGroup = 'Group' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") = 0 Then
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 2)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    Else
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 3)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    End If
                End If

                ' Filter 2 shows "Everyone" only when no row exists, with image 2.
                If Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                    If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = 'Everyone' AND dbTypeOfUserGroup = 'Group' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") = 0 Then
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 2)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    End If
                End If

                'Get a list of groups in the Active Directory group
                Dim Root As New DirectoryEntry("LDAP://" + Form1.DomainsCombo.Text)
                Dim Searcher As New DirectorySearcher(Root)
                ' Every object of class group under the domain root is returned, including
                ' built-in groups.
                Searcher.Filter = "(objectClass=group)"

                Dim strGName As String
                Dim Results As SearchResult
                For Each Results In Searcher.FindAll()

                    strGName = Results.GetDirectoryEntry.Name.ToString()
                    ' Name is the relative name "CN=...", and Mid from position 4 removes the
                    ' "CN=" prefix. "CN=Sales" has 8 characters, so Mid(s, 4, 5) gives "Sales",
                    ' which is then lowercased as "sales".
                    strGName = Mid(strGName, 4, Len(strGName) - 3)
                    strGName = LCase(strGName)

                    If Form1.SearchGroupsBtn.Checked = True Then
                        If LCase(strGName).Contains(LCase(Form1.GroupSearchTxt.Text)) Then
                                ' Groups use dbTypeOfUserGroup 'Group', kept apart from user rows
                                ' that may have the same name.
                                If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(strGName) & "' AND dbTypeOfUserGroup = 'Group' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                                    If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 1 Then
                                        Form1.listviewitem = New System.Windows.Forms.ListViewItem(strGName, 0)
                                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                                    End If
                                Else
                                    If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                                        Form1.listviewitem = New System.Windows.Forms.ListViewItem(strGName, 1)
                                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                                    End If
                                End If
                        End If

                    Else

                        If MySQLCountRowsInQuery("SELECT * FROM clientsettings WHERE dbUserGroup = '" & EscapeSql(strGName) & "' AND dbTypeOfUserGroup = 'Group' AND db1DomainName = '" & EscapeSql(Form1.DomainsCombo.Text) & "'") > 0 Then
                            If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 1 Then
                                Form1.listviewitem = New System.Windows.Forms.ListViewItem(strGName, 0)
                                Form1.GroupsLst.Items.Add(Form1.listviewitem)
                            End If
                        Else
                            If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                                Form1.listviewitem = New System.Windows.Forms.ListViewItem(strGName, 1)
                                Form1.GroupsLst.Items.Add(Form1.listviewitem)
                            End If
                        End If

                    End If

                Next

            Else

                ' The ini branch keeps the same "Everyone" rules, using Ini\Groups\Everyone.ini in
                ' place of the database row.
                If Form1.GroupsFilterCmbo.SelectedIndex = 1 Then '(ALL Groups View)
                    If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\Everyone.ini") Then
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 3)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    Else
                    End If
                End If

                If Form1.GroupsFilterCmbo.SelectedIndex = 0 Then
                    If Not IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\Everyone.ini") Then
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 2)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    Else
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 3)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    End If
                End If

                If Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                    If Not IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\Everyone.ini") Then
                        Form1.listviewitem = New System.Windows.Forms.ListViewItem("Everyone", 2)
                        Form1.GroupsLst.Items.Add(Form1.listviewitem)
                    Else
                    End If
                End If

                'Get a list of groups in the Active Directory group
                Dim Root As New DirectoryEntry("LDAP://" + Form1.DomainsCombo.Text)
                Dim Searcher As New DirectorySearcher(Root)
                Searcher.Filter = "(objectClass=group)"

                Dim ssGName As String
                Dim Results As SearchResult
                For Each Results In Searcher.FindAll()

                    ssGName = Results.GetDirectoryEntry.Name.ToString()
                    ' The "CN=" prefix is removed and the name lowercased as in the database
                    ' branch, so the file checked is Ini\Groups\<lowercased name>.ini.
                    ssGName = Mid(ssGName, 4, Len(ssGName) - 3)
                    ssGName = LCase(ssGName)

                    If Form1.SearchGroupsBtn.Checked = True Then
                        ' Client-side case-insensitive substring match of the search text; an
                        ' empty text keeps every group.
                        If LCase(ssGName).Contains(LCase(Form1.GroupSearchTxt.Text)) Then

                            If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\" & ssGName & ".ini") Then
                                If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 1 Then

                                    Form1.listviewitem = New System.Windows.Forms.ListViewItem(ssGName, 0)
                                    Form1.GroupsLst.Items.Add(Form1.listviewitem)

                                End If
                            Else
                                If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                                    Form1.listviewitem = New System.Windows.Forms.ListViewItem(ssGName, 1)
                                    Form1.GroupsLst.Items.Add(Form1.listviewitem)
                                End If
                            End If

                        End If
                    Else

                        If IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\" & ssGName & ".ini") Then
                            If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 1 Then

                                Form1.listviewitem = New System.Windows.Forms.ListViewItem(ssGName, 0)
                                Form1.GroupsLst.Items.Add(Form1.listviewitem)

                            End If
                        Else
                            If Form1.GroupsFilterCmbo.SelectedIndex = 0 Or Form1.GroupsFilterCmbo.SelectedIndex = 2 Then
                                Form1.listviewitem = New System.Windows.Forms.ListViewItem(ssGName, 1)
                                Form1.GroupsLst.Items.Add(Form1.listviewitem)
                            End If
                        End If

                    End If
                Next

            End If

        End If

        ' Sorting is only turned on here, never turned off. An unchecked box leaves whatever
        ' Sorting value the list already had. The user list, though not filled here, is handled
        ' the same way.
        If Form1.AlphabetizeGroupsBtn.Checked = True Then
            Form1.GroupsLst.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If

        If Form1.AlphabetizeUsersBtn.Checked = True Then
            Form1.UserNameLst.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If

        Dim columnHeader As System.Windows.Forms.ColumnHeader

        ' Have each Column size itself to the size of the largest Item.
        For Each columnHeader In Form1.GroupsLst.Columns
            columnHeader.Width = -2
        Next

        ' No return type is declared, and the function always returns Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills RestrictUsers.GroupCmbo with every group under varDomainName, with "CN=" removed and
    ''' the name lowercased as in AddGroupsToListView, then selects the first entry.
    ''' </summary>
    Function AddGroupsToRestrictedUsers(ByVal varDomainName As String)

        Dim strGroupName As String
        Try
            Dim GrpRoot As New DirectoryEntry("LDAP://" + varDomainName)
            Dim GrpSearcher As New DirectorySearcher(GrpRoot)
            GrpSearcher.Filter = "(objectClass=group)"
            ' The combo is cleared before the search runs, so an unreachable domain leaves it
            ' empty.
            RestrictUsers.GroupCmbo.Items.Clear()

            Dim Results As SearchResult
            For Each Results In GrpSearcher.FindAll()
                strGroupName = Results.GetDirectoryEntry.Name.ToString()
                ' "CN=Admins" becomes "Admins" before lowercasing.
                strGroupName = Mid(strGroupName, 4, Len(strGroupName) - 3)
                strGroupName = LCase(strGroupName)

                RestrictUsers.GroupCmbo.Items.Add(strGroupName)
            Next

            ' Items(0) throws when no group was found. That reaches the same Catch, and the same
            ' message, as an unreachable domain.
            RestrictUsers.GroupCmbo.Text = RestrictUsers.GroupCmbo.Items(0)

        Catch ex As Exception

            ' The message is shown for any exception in the block, whatever its cause.
            MsgBox("That domain name cannot be contacted, please try again.", MsgBoxStyle.Information, "Domain not found")

        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns, as text, the first address DNS gives for this host's name. It may be IPv4 or IPv6,
    ''' depending on the resolver's order.
    ''' </summary>
    Function GetIPAddress()

        Dim arrIP() As System.Net.IPAddress
        arrIP = Dns.GetHostAddresses(Dns.GetHostName)

        If arrIP.Length > 0 Then
        End If

        ' With no addresses, arrIP(0) throws, and there is no Try to catch it.
        Return arrIP(0).ToString

    End Function

End Module
