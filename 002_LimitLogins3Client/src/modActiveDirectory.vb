Module modActiveDirectory

    ''' <summary>
    ''' Adds each directory group of strLoginName to MainFrm.GroupsBelongingToLst, one group an
    ''' item. The list is sorted, so the empty text returned here takes item 0 and the groups
    ''' follow from item 1, where the callers read them.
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
        srch.PropertiesToLoad.Add("memberOf")
        Dim res As SearchResult

        Try
            res = srch.FindOne()

            If Not res Is Nothing Then
                For intA = 0 To res.Properties("memberOf").Count - 1
                    strBack = res.Properties("memberOf")(intA)

                    ' "CN=Admins,OU=Groups,DC=corp" gives "admins", lowercased as the console names
                    ' the group's policy file.
                    intC = strBack.IndexOf("=", 1)
                    intB = strBack.IndexOf(",", 1)
                    If intC <> -1 And intB > intC Then
                        MainFrm.GroupsBelongingToLst.Items.Add(LCase(strBack.Substring(intC + 1, intB - intC - 1)))
                    End If
                Next
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try

        Return ""
    End Function

    Function GetIPAddress()

        Dim arrIP() As System.Net.IPAddress
        arrIP = Dns.GetHostAddresses(Dns.GetHostName)

        Return arrIP(0).ToString

    End Function

End Module
