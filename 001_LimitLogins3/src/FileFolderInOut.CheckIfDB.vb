' Decides whether the current connection settings point to a database (returns True) or a file
' share (returns False), and records the choice in Form1's four location flags, its icon and its
' labels. Flags that are already set win. If none is set, GlobalDB.ini is checked first. After
' that it checks the selected domain's .dmn file when the sub-server box reads "Default", and
' otherwise the sub-server's .sub file. A settings file whose second line is "True" supplies
' encrypted server, name, user, password and type lines, which are decrypted into Form1's shared
' db fields.
Imports System.IO

Partial Module FileFolderInOut

    Public Function CheckIfDB()
        'CHECK IF THE SELECTED SETTINGS POINT TO A DATABASE OR A FILE SHARE
        If Form1.dbGlobalIsSet = True Or Form1.dbDomainIsSet = True Or Form1.dbSubServerIsSet = True Then
            Return True
        ElseIf Form1.dbFileshareIsSet = True Then
            Return False
        ElseIf File.Exists(My.Application.Info.DirectoryPath + "\Ini\GlobalDB.ini") Then
            If ReadLine(My.Application.Info.DirectoryPath + "\Ini\GlobalDB.ini", 2) = "True" Then
                Form1.PictureBox12.Image = My.Resources.Database32pxGlobal
                Form1.DirectoryLbl.Text = "Global Database"
                ' Exactly one of the four flags is left True on every path that sets them, so
                ' later calls hit the cache above.
                Form1.dbGlobalIsSet = True
                Form1.dbDomainIsSet = False
                Form1.dbSubServerIsSet = False
                Form1.dbFileshareIsSet = False

                Dim countit As Integer = 0
                Dim globaldb As New StreamReader(My.Application.Info.DirectoryPath + "\Ini\GlobalDB.ini")

                Dim lineIn = globaldb.ReadLine()
                ' A file with fewer than seven lines leaves the unread fields holding their
                ' previous values. For example, a five-line file updates server, name and user but
                ' keeps the old dbPass and dbType.
                While lineIn IsNot Nothing
                    countit = countit + 1
                    If countit = 3 Then
                        Form1.dbServer = Crypto.Decrypt(lineIn, "SERVER_KEY_PLACEHOLDER")
                    End If
                    If countit = 4 Then
                        Form1.dbName = Crypto.Decrypt(lineIn, "NAME_KEY_PLACEHOLDER")
                    End If
                    If countit = 5 Then
                        Form1.dbUser = Crypto.Decrypt(lineIn, "USER_KEY_PLACEHOLDER")
                    End If
                    If countit = 6 Then
                        Form1.dbPass = Crypto.Decrypt(lineIn, "PASS_KEY_PLACEHOLDER")
                    End If
                    If countit = 7 Then
                        Form1.dbType = Crypto.Decrypt(lineIn, "TYPE_KEY_PLACEHOLDER")
                    End If
                    lineIn = globaldb.ReadLine()
                End While
                globaldb.Close()

                Form1.DatabaseInfoLbl.Visible = True
                ' With dbName "Sales" and dbServer "SQL01" the label reads "Sales on SQL01".
                Form1.DatabaseInfoLbl.Text = Form1.dbName + " on " + Form1.dbServer
                Return True
            Else
                ' Any second-line value other than "True", including an empty line, selects the
                ' file share and clears the three database flags.
                Form1.PictureBox12.Image = My.Resources.Folder
                Form1.DirectoryLbl.Text = "Directory"
                Form1.dbGlobalIsSet = False
                Form1.dbDomainIsSet = False
                Form1.dbSubServerIsSet = False
                Form1.dbFileshareIsSet = True
                Return False
            End If
        ElseIf Form1.SubServerCmbo.Text = "Default" Then
            ' With domain "CORP" the file read is Ini\ServerShares\CORP.dmn, which uses the same
            ' line layout as GlobalDB.ini.
            If File.Exists(My.Application.Info.DirectoryPath + "\Ini\ServerShares\" + Form1.DomainsCombo.Text + ".dmn") Then
                If ReadLine(My.Application.Info.DirectoryPath + "\Ini\ServerShares\" + Form1.DomainsCombo.Text + ".dmn", 2) = "True" Then
                    ' Domain and sub-server databases share the Database32px icon; only the global
                    ' database uses Database32pxGlobal.
                    Form1.PictureBox12.Image = My.Resources.Database32px
                    Form1.DirectoryLbl.Text = "Domain Database"
                    Form1.dbGlobalIsSet = False
                    Form1.dbDomainIsSet = True
                    Form1.dbSubServerIsSet = False
                    Form1.dbFileshareIsSet = False

                    Dim countit As Integer = 0
                    Dim globaldb As New StreamReader(My.Application.Info.DirectoryPath + "\Ini\ServerShares\" + Form1.DomainsCombo.Text + ".dmn")

                    Dim lineIn = globaldb.ReadLine()
                    While lineIn IsNot Nothing
                        countit = countit + 1
                        If countit = 3 Then
                            Form1.dbServer = Crypto.Decrypt(lineIn, "SERVER_KEY_PLACEHOLDER")
                        End If
                        If countit = 4 Then
                            Form1.dbName = Crypto.Decrypt(lineIn, "NAME_KEY_PLACEHOLDER")
                        End If
                        If countit = 5 Then
                            Form1.dbUser = Crypto.Decrypt(lineIn, "USER_KEY_PLACEHOLDER")
                        End If
                        If countit = 6 Then
                            Form1.dbPass = Crypto.Decrypt(lineIn, "PASS_KEY_PLACEHOLDER")
                        End If
                        If countit = 7 Then
                            Form1.dbType = Crypto.Decrypt(lineIn, "TYPE_KEY_PLACEHOLDER")
                        End If
                        lineIn = globaldb.ReadLine()
                    End While
                    globaldb.Close()

                    Form1.DatabaseInfoLbl.Visible = True
                    Form1.DatabaseInfoLbl.Text = Form1.dbName + " on " + Form1.dbServer
                    Return True
                Else
                    Form1.PictureBox12.Image = My.Resources.Folder
                    Form1.DirectoryLbl.Text = "Directory"
                    Form1.dbGlobalIsSet = False
                    Form1.dbDomainIsSet = False
                    Form1.dbSubServerIsSet = False
                    Form1.dbFileshareIsSet = True
                    Return False
                End If
            End If

        Else
            ' For example, domain "CORP" with sub-server "SRV2" reads Ini\SubServers\CORP\SRV2.sub (AddSubServer).
            If File.Exists(My.Application.Info.DirectoryPath + "\Ini\SubServers\" + Form1.DomainsCombo.Text + "\" + Form1.SubServerCmbo.Text + ".sub") Then
                ' The sub-server file follows the same decision and line layout as the global and
                ' domain files, but success sets only dbSubServerIsSet.
                If ReadLine(My.Application.Info.DirectoryPath + "\Ini\SubServers\" + Form1.DomainsCombo.Text + "\" + Form1.SubServerCmbo.Text + ".sub", 2) = "True" Then
                    Form1.PictureBox12.Image = My.Resources.Database32px
                    Form1.DirectoryLbl.Text = "Sub-Server Database"
                    Form1.dbGlobalIsSet = False
                    Form1.dbDomainIsSet = False
                    Form1.dbSubServerIsSet = True
                    Form1.dbFileshareIsSet = False

                    Dim countit As Integer = 0
                    Dim globaldb As New StreamReader(My.Application.Info.DirectoryPath + "\Ini\SubServers\" + Form1.DomainsCombo.Text + "\" + Form1.SubServerCmbo.Text + ".sub")

                    Dim lineIn = globaldb.ReadLine()
                    While lineIn IsNot Nothing
                        countit = countit + 1
                        If countit = 3 Then
                            Form1.dbServer = Crypto.Decrypt(lineIn, "SERVER_KEY_PLACEHOLDER")
                        End If
                        If countit = 4 Then
                            Form1.dbName = Crypto.Decrypt(lineIn, "NAME_KEY_PLACEHOLDER")
                        End If
                        If countit = 5 Then
                            Form1.dbUser = Crypto.Decrypt(lineIn, "USER_KEY_PLACEHOLDER")
                        End If
                        If countit = 6 Then
                            Form1.dbPass = Crypto.Decrypt(lineIn, "PASS_KEY_PLACEHOLDER")
                        End If
                        If countit = 7 Then
                            Form1.dbType = Crypto.Decrypt(lineIn, "TYPE_KEY_PLACEHOLDER")
                        End If
                        lineIn = globaldb.ReadLine()
                    End While
                    globaldb.Close()

                    Form1.DatabaseInfoLbl.Visible = True
                    Form1.DatabaseInfoLbl.Text = Form1.dbName + " on " + Form1.dbServer
                    Return True
                Else
                    ' Falling back here marks the file share even though a sub-server was
                    ' selected, so the next call returns False from the flag check without reading
                    ' any file.
                    Form1.PictureBox12.Image = My.Resources.Folder
                    Form1.DirectoryLbl.Text = "Directory"
                    Form1.dbGlobalIsSet = False
                    Form1.dbDomainIsSet = False
                    Form1.dbSubServerIsSet = False
                    Form1.dbFileshareIsSet = True
                    Return False
                End If
            End If
        End If
    End Function

End Module
