Imports System.IO

Partial Module FileFolderInOut

    Public Function IsCurrentUserRestricted()
        ' ACTION: Get current windows login user group name
        ' level name e.g. View Only can view but not change anything etc
        ' get that restriction level from ini file
        ' compare current login name to see if in ini file, if so what group name
        ' if group name find, what security level is given
        ' NOTE: Use current login name to see if in windows group "Server Operators", "Domain Admins"


        '====================================================================
        ' 4.0 see GeneralSystem.IsCurrentUserWindowsGroupMember()
        ' old was IsMemeberOf which did get groups but I think UAC enabled would prevent reading current groups
        ' Add code to allow current windows login user check in addition to BootStrap login name
        '====================================================================
        '  REG_SERVER_LEVEL.REG GUI field name is  GroupControlLevelLbl
        '       derived from REG_SERVER_LEVEL
        '--------------------------------
        '          Array with each element as (GroupName,Group,SecurityLevel)
        '                   From ini Restrictions Groups,Group,SecurityLevel
        '             SETS GUI field name
        '          REG_SERVER_LEVEL (Read Only etc) overrides all  (SERVER_LEVEL_REG REG field name)
        '              GroupControlLevelLbl  GUI field name
        '         Solution to keep this field as global as possible but always respect registry value


        '  =============================================================
        '  ==        Warning: No access to disable user if not DAaccess
        '==========================================================================================
        'Catch possible solution to allow DB sql add if admin in Windows (UAC enabled) group?
        '                 UseWindowsClientAdmin
        '==========================================================================================

        '  ++++++  The GroupControlLevelLbl shows what security windows group the current login user is part of
        '                    GroupControlLevelLbl.text = UserControlGroup = safe default = "View"
        '                       However, this can be overriden by registry settings?????? No think not

        ' restriction file had previously been loaded
        ' For storing Restriciton File Information

        ' These settings are made early, MUST occur before any read of registry determines security levelLOCAL ADMIN?????
        '  SERVER_LEVEL_REG
        ' Loads Array AllowedRestrictions() with each element as (User,Group,SecurityLevel)
        ' Code will check is current login name is an individual, group member, or group name

        Dim CurrentSecurityLevel = "Full Control" ' start at full so that any higher levels start at lowest

        Try
            '################  LOAD RESTRICTIONS INI ####################################################
            '  Need local isolated copy in case a forced update comes in
            '##################################################################
            ' Handled correctly if no file, not set & not loaded (not active rule)
            If File.Exists(My.Application.Info.DirectoryPath & "\Ini\Restrictions.ini") = True Then

                Dim RestrictionsFromIni = New ArrayList  ' Holds contents of restrictions ini file

                Dim sRestrictionEntryLine As String ' string to hold individual lines from file

                '  Copy all the Restrictions (if any) into arraylist then save into array
                '  Restrictions file has a Header line, fyi
                Using RestrictionsFile As StreamReader = My.Computer.FileSystem.OpenTextFileReader(My.Application.Info.DirectoryPath & "\Ini\Restrictions.ini", System.Text.Encoding.Default)
                    '   read the file one line at a time
                    Do Until RestrictionsFile.EndOfStream
                        sRestrictionEntryLine = RestrictionsFile.ReadLine.ToString
                        RestrictionsFromIni.Add(sRestrictionEntryLine)
                    Loop
                End Using

                Dim AllowedRestrictions() As String
                ReDim AllowedRestrictions(9)

                ' #########   Check each Restriction to see if this current login user is in the restriction 
                For i As Object = 0 To RestrictionsFromIni.Count - 1
                    AllowedRestrictions = Split(RestrictionsFromIni(i).ToString(), ",", 3)

                    'AllowedRestrictions[] needs to have the name we are checking in [1]   ( AllowedRestrictions(0))
                    'See if windows login name is a member of name provided, 
                    ' A blank or short line names no group and is passed over.
                    If UBound(AllowedRestrictions) >= 2 AndAlso IsMember(AllowedRestrictions(1).Trim) Then
                        CurrentSecurityLevel = AllowedRestrictions(2).Trim
                        ' try to shortcircuit this every time consuming loop
                        '  Pick the highest level of rights, incase user appears twice; server level takes highest overall level
                        If CurrentSecurityLevel = "Full Control" Then Exit For ' leave the For loop, so will not use any lower levels
                    End If
                Next i ' each restriction
            End If ' End Restriction file exists for use

            '''''' Initially show highest right group permission
            Form1.GroupControlLevelLbl.Text = CurrentSecurityLevel
            If Form1.GroupControlLevelLbl.Text <> "Full Control" Then Form1.GroupControlLevelLbl.ForeColor = Drawing.Color.Red


        Catch ex As Exception
        End Try


        Return CurrentSecurityLevel

    End Function


    Public Function EnforceGroupRestrictions()
        ' at login and select from datagrid calls linked here

        Dim CurrentSecurityLevel As String
        CurrentSecurityLevel = IsCurrentUserRestricted()
        DisableFeaturesFromGroupRestrictions(CurrentSecurityLevel)

        Return Nothing
    End Function


End Module
