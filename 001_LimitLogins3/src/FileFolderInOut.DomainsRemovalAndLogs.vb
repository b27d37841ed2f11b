' Manages the domain list, the first-run check, removal of saved user or group settings, and
' loading and CSV export of the log list for the main form. Domains.ini in the application folder
' drives two things: RefreshDomainList fills Form1.DomainsCombo from it, and CheckIfSetupYet opens
' Form1 when the file exists and otherwise opens the Wizard with its email and database parts
' disabled. Removal and log loading both branch on CheckIfDB: true works on the MySQL tables
' clientsettings and logfiles, false works on .ini files under Form1.DirectoryData and on a
' comma-delimited file. Errors are passed to WriteErrorLog, and every function except
' ExportListViewToCSV returns Nothing.
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Diagnostics
Imports System.Windows.Forms


Partial Module FileFolderInOut
#Region "RefreshDomainList"
    ''' <summary>
    ''' Reloads the combo from Domains.ini with one entry per line; when the file is missing, the
    ''' combo is left as it was rather than cleared.
    ''' </summary>
    Function RefreshDomainList()
        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Domains.ini") Then
                ' Clearing first keeps repeated refreshes from adding the same domains twice.
                Form1.DomainsCombo.Items.Clear()
                Dim objReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Domains.ini")
                Dim sLine As String = ""
                sLine = objReader.ReadLine()
                ' ReadLine returns Nothing only at end of file, so an empty line still becomes an
                ' empty combo entry.
                Do Until sLine Is Nothing
                    Form1.DomainsCombo.Items.Add(sLine)
                    sLine = objReader.ReadLine()
                Loop
                objReader.Close()
            End If

        Catch ex As Exception
            ' Failures are logged rather than raised, so the caller cannot tell a failed refresh
            ' from a successful one.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
        Return Nothing
    End Function
#End Region

#Region "CheckIfSetupYet"
    ''' <summary>
    ''' Whether Domains.ini exists is the only test of whether setup has already run.
    ''' </summary>
    Function CheckIfSetupYet()
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Domains.ini") Then
            Form1.Show()
        Else
            Wizard.Show()
            ' Email and database settings are disabled and some boxes get placeholder text, so
            ' only the remaining Wizard steps can be filled in on first run.
            Wizard.EmailServerData.Enabled = False
            Wizard.EmailServerLbl.Text = "Temporarily disabled"
            Wizard.EmailServerData.Text = "You will enter this information at a later time."
            Wizard.EmailSenderData.Enabled = False
            Wizard.EmailRecipientData.Enabled = False
            Wizard.SendAuthenticatedChk.Enabled = False
            Wizard.EmailSaveBtn.Enabled = False
            Wizard.DatabaseChk.Enabled = False
            Wizard.DBServerIP.Enabled = False
            Wizard.DBServerIP.Text = "Temporarily disabled"
            Wizard.DBName.Text = "You will enter this information later."
            Wizard.DBName.Enabled = False
            Wizard.DBUser.Enabled = False
            Wizard.DBPass.Enabled = False
            Wizard.DBSaveBtn.Enabled = False
            Wizard.ResetBtn.Enabled = False
            Wizard.TypeOfDBCmbo.Enabled = False
            Wizard.UseGlobalDbChk.Enabled = False
        End If

        Return Nothing
    End Function
#End Region

#Region "Remove User/Group"
    ''' <summary>
    ''' Deletes saved settings for every selected item after a Yes answer. Form1.UserWillBeSaved
    ''' decides whether the items are treated as users or as groups, and the prompt names only
    ''' Form1.UserData.Text even when several items are selected.
    ''' </summary>
    Function RemoveUserGroup(ByVal strListView As ListView)
        If MsgBox("Are you sure you want to remove the settings for " & Form1.UserData.Text & "?", vbYesNo, "Remove settings - Are you sure?") = vbYes Then
            If CheckIfDB() = True Then
                Try
                    ' i indexes SelectedItems alongside the For Each, and changing ImageIndex
                    ' leaves the selection alone, so the index stays in step with the loop. With
                    ' nothing selected, Item(0) throws before anything is deleted, and the Catch
                    ' logs it.
                    Dim i As Object = 0
                    If Form1.UserWillBeSaved.Checked = True Then
                        Dim Item = strListView.SelectedItems.Item(i)
                        For Each Item In strListView.SelectedItems
                            ' MySqlHelper.EscapeString keeps a quote in a name inside the SQL
                            ' string literal, and the delete is limited to the domain currently
                            ' shown in DomainsCombo.
                            MySQL.MySQLupdateRecord("DELETE FROM clientsettings WHERE dbUserGroup ='" & MySqlHelper.EscapeString(strListView.SelectedItems.Item(i).Text) & "' AND db1DomainName='" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND dbTypeOfUserGroup='User'")
                            ' Once its settings are removed, the item's icon switches to index 1.
                            strListView.SelectedItems.Item(i).ImageIndex = 1
                            i += 1
                        Next
                    Else
                        'its a group
                        Dim Item = strListView.SelectedItems.Item(i)
                        For Each Item In strListView.SelectedItems
                            MySQL.MySQLupdateRecord("DELETE FROM clientsettings WHERE dbUserGroup ='" & MySqlHelper.EscapeString(strListView.SelectedItems.Item(i).Text) & "' AND db1DomainName='" & MySqlHelper.EscapeString(Form1.DomainsCombo.Text) & "' AND dbTypeOfUserGroup='Group'")
                            ' The Everyone group gets icon 2 instead of 1 after its settings are
                            ' removed.
                            If strListView.SelectedItems.Item(i).Text = "Everyone" Then
                                strListView.SelectedItems.Item(i).ImageIndex = 2
                            Else
                                strListView.SelectedItems.Item(i).ImageIndex = 1
                            End If
                            i += 1
                        Next
                    End If
                Catch ex As Exception
                    WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                End Try
            Else
                Try
                    Dim i As Object = 0
                    If Form1.UserWillBeSaved.Checked = True Then
                        Dim Item = strListView.SelectedItems.Item(i)
                        For Each Item In strListView.SelectedItems
                            ' With DirectoryData set to C:\LL and user bob, the file is
                            ' C:\LL\Ini\Users\bob.ini. A missing file is skipped, but the icon
                            ' still changes.
                            If System.IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Users\" & strListView.SelectedItems.Item(i).Text & ".ini") Then
                                System.IO.File.Delete(Form1.DirectoryData.Text & "\Ini\Users\" & strListView.SelectedItems.Item(i).Text & ".ini")
                            End If
                            strListView.SelectedItems.Item(i).ImageIndex = 1
                            i += 1
                        Next
                    Else
                        'its a group
                        Dim Item = strListView.SelectedItems.Item(i)
                        For Each Item In strListView.SelectedItems
                            If System.IO.File.Exists(Form1.DirectoryData.Text & "\Ini\Groups\" & strListView.SelectedItems.Item(i).Text & ".ini") Then
                                System.IO.File.Delete(Form1.DirectoryData.Text & "\Ini\Groups\" & strListView.SelectedItems.Item(i).Text & ".ini")
                            End If
                            If strListView.SelectedItems.Item(i).Text = "Everyone" Then
                                strListView.SelectedItems.Item(i).ImageIndex = 2
                            Else
                                strListView.SelectedItems.Item(i).ImageIndex = 1
                            End If
                            i += 1
                        Next
                    End If
                Catch ex As Exception
                    WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
                End Try
            End If
        End If
        Return Nothing
    End Function
#End Region

#Region "Convert List to Classes"
    ''' <summary>
    ''' Fills Form1.LogList from the logfiles table or from the CSV at filePath; filePath is used
    ''' only in the file branch. LogList is not cleared here, so rows are appended to whatever it
    ''' already holds.
    ''' </summary>
    Public Function LoadLogList(ByVal filePath As String)

        Try
            If CheckIfDB() = True Then
                Dim mySelectQuery As String = "SELECT * FROM logfiles"
                ' LoadDBSettings supplies the connection string.
                Dim myConnection As New MySqlConnection(LoadDBSettings)
                Dim myCommand As New MySqlCommand(mySelectQuery, myConnection)

                myConnection.Open()
                Dim myReader As MySqlDataReader = myCommand.ExecuteReader
                Dim mynewitem As Integer = 0

                While myReader.Read
                    ' Column 0 is skipped and columns 1 to 8 are shown. GetString throws on a NULL
                    ' cell, which ends the load through the outer Catch.
                    ' The row gets all its columns before it is added: once a column has been
                    ' clicked, each Add sorts LogList again by that column.
                    Dim newRow As New ListViewItem(myReader.GetString(1))
                    newRow.SubItems.Add(myReader.GetString(2))
                    newRow.SubItems.Add(myReader.GetString(3))
                    newRow.SubItems.Add(myReader.GetString(4))
                    newRow.SubItems.Add(myReader.GetString(5))
                    newRow.SubItems.Add(myReader.GetString(6))
                    newRow.SubItems.Add(myReader.GetString(7))
                    newRow.SubItems.Add(myReader.GetString(8))
                    Form1.LogList.Items.Add(newRow)
                    mynewitem = mynewitem + 1
                End While
                myReader.Close()
                myConnection.Close()
                ' Only the database branch updates the entry count; the file branch leaves
                ' LogEntriesData unchanged.
                Form1.LogEntriesData.Text = mynewitem
            Else
                ' Each record becomes one ListViewItem, with the first field as item text and the
                ' rest as subitems. TextFieldParser removes the quotes and undoes the doubled
                ' quotes written by ExportListViewToCSV. The exported header row is read as an
                ' ordinary item, and each trailing comma adds one empty field: "Date","User",
                ' becomes {"Date","User",""}.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser _
                        (filePath)
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.Delimiters = New String() {","}
                    Dim currentRow As String()
                    ' Loop through all fields in the file. 
                    ' If any lines are corrupt, skip them and continue parsing. 
                    While Not MyReader.EndOfData
                        Try
                            currentRow = MyReader.ReadFields()
                            Form1.listviewitem = New ListViewItem(currentRow)
                            ' Form1.listviewitem is left holding the last row added.
                            Form1.LogList.Items.Add(Form1.listviewitem)
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        End Try
                    End While
                End Using
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
        Return Nothing
    End Function
#End Region

#Region "CSV Export"
    ''' <summary>
    ''' Writes the column headers and every item of lv as comma-separated text. Each field is
    ''' wrapped in double quotes with inner quotes doubled and followed by a comma, including the
    ''' last field; a column named He said "hi" is written as "He said ""hi""",. Returns False on
    ''' any exception, True otherwise.
    ''' </summary>
    Public Function ExportListViewToCSV(ByVal filename As String, ByVal lv As ListView) As Boolean
        Dim file As System.IO.StreamWriter
        Try
            'open file
            file = New System.IO.StreamWriter(filename)
            'loop columns
            For c As Integer = 0 To lv.Columns.Count - 1
                'write comma with text
                file.Write("""" + lv.Columns(c).Text.Replace("""", """""") + """" + ",")
            Next
            'write empty line
            file.WriteLine()
            'loop items
            For i As Integer = 0 To lv.Items.Count - 1
                ' Columns.Count sets how many subitems are read, so an item with fewer subitems
                ' than columns throws here; the export then returns False and leaves a partly
                ' written file.
                For x As Integer = 0 To lv.Columns.Count - 1
                    file.Write("""" + lv.Items(i).SubItems(x).Text.Replace("""", """""") + """" + ",")
                Next
                file.WriteLine()

            Next
            'close file
            file.Close()
        Catch ex As Exception
            ' Returning from the Catch still runs the Finally block first.
            Return False
        Finally
            ' A failed export closes its file too.
            If file IsNot Nothing Then file.Close()
        End Try
        Return True
    End Function

#End Region

End Module
