' Fills the ComputerInfoLst list view with one row per computer. The rows come from the MySQL
' computerinfo table or from per-computer .lgn text files, depending on CheckIfDB(). Either source
' is read for every computer of the domain in DomainsCombo when AllComputersOptn is checked, or
' only for the computers selected in ComputersLst. All four paths build the same row: the computer
' name as item text, followed by eleven subitems, three of them sizes shown in megabytes. A date
' field and the values read into chkontimestramp and chkstate go with the name to
' CheckForStaleConnection, whose result becomes the row's image; the columns are then resized.
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    ''' <summary>
    ''' The result is the rebuilt list on Form1, not a return value; each call clears and
    ''' repopulates the list from scratch.
    ''' </summary>
    Public Function ClickComputerList()
        ' i indexes ComputersLst.SelectedItems in step with the For Each loops, and x is the index
        ' of the ComputerInfoLst row being filled; both are declared As Object, so their
        ' arithmetic is late-bound.
        Dim i As Object = 0
        Dim x As Object = 0
        ' Clearing first makes the row count zero, so x, starting at 0, always addresses the row
        ' just created by Items.Add.
        Form1.ComputerInfoLst.Items.Clear()
        ' True means rows are read from MySQL using the connection string from LoadDBSettings();
        ' otherwise the .lgn files under DirectoryData are read.
        If CheckIfDB() = True Then
            If Form1.AllComputersOptn.Checked = True Then
                ' Selects every row of the chosen domain; the domain name is bound as a parameter
                ' rather than concatenated into the SQL.
                Dim query As String = "SELECT * FROM computerinfo WHERE DomainName=@DomainName"
                Dim objConnection As New MySqlConnection(LoadDBSettings())
                Dim objCommand As New MySqlCommand(query, objConnection)
                objCommand.Parameters.AddWithValue("@DomainName", Form1.DomainsCombo.Text)
                Dim myReader As MySqlDataReader
                ' The connection must stay open while the reader is in use; the reader is closed
                ' before the connection once the loop ends.
                objConnection.Open()
                myReader = objCommand.ExecuteReader
                Do While myReader.Read = True
                    ' Column 1 becomes the item text, and image 0 is a placeholder until the stale
                    ' check below sets the real image. Subitems are appended in a fixed order
                    ' (columns 2, 5, 6, 7, 8, 9, 10, 11, 12, 13, 17), which must match the
                    ' ListView's columns and the file branch's line order.
                    Form1.ComputerInfoLst.Items.Add(myReader.GetString(1), 0)
                    Dim cmp As String = myReader.GetString(1)
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(2))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(5))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(6))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(7))
                    ' Column 7 is shown as text and also converted with CDate for the stale check;
                    ' text CDate cannot read raises an exception here.
                    Dim onlinedate As DateTime = CDate(myReader.GetString(7))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(8))
                    ' The '#' placeholders insert the current culture's group separator and drop
                    ' the fraction: 8192 becomes "8,192 MB" and 1536.6 becomes "1,537 MB". A value
                    ' of 0 prints no digits and yields " MB".
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(9)).ToString("###,###,###,###") & " MB")
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(10)).ToString("###,###,###,###") & " MB")
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(11))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(12))
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(13)).ToString("###,###,###,###") & " MB")
                    ' Columns 14 to 16 go through implicit conversion from their string form:
                    ' Boolean from text such as "True" or a number, Integer from digits. Text that
                    ' does not convert raises an exception.
                    Dim chkalwayson As Boolean = myReader.GetString(14)
                    Dim chkontimestramp As Integer = myReader.GetString(15)
                    Dim chkstate As Boolean = myReader.GetString(16)
                    Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(17))
                    ' The name, the column 15 and 16 values and the column 7 date decide the row's
                    ' image index.
                    Form1.ComputerInfoLst.Items.Item(x).ImageIndex = (CheckForStaleConnection(cmp, chkontimestramp, chkstate, onlinedate))
                    ' Advanced only after the row is complete, so the next Items.Add creates row
                    ' x.
                    x = x + 1
                Loop
                myReader.Close()
                objConnection.Close()
            Else
                ' With nothing selected no query runs and the list stays empty.
                If Form1.ComputersLst.SelectedItems.Count > 0 Then
                    ' Builds one numbered ComputerName placeholder per selection, joined by OR
                    ' inside parentheses. Two selections give "(ComputerName=@Computer0 OR
                    ' ComputerName=@Computer1) AND DomainName=@DomainName"; because AND binds
                    ' tighter than OR, the parentheses apply the domain filter to every
                    ' alternative.
                    Dim query As String = "SELECT * FROM computerinfo WHERE ("
                    Dim computerNames As New List(Of String)
                    Dim obj As Object = Form1.ComputersLst.SelectedItems.Item(i)
                    ' obj is only the loop variable; each pass reads the current item through
                    ' SelectedItems.Item(i), so i must advance exactly once per pass.
                    For Each obj In Form1.ComputersLst.SelectedItems
                        ' The last selection (i = Count - 1) closes the parenthesis instead of
                        ' adding OR. The placeholder number is taken from computerNames.Count
                        ' before the Add, so the numbers run 0, 1, 2 in selection order.
                        If i = Form1.ComputersLst.SelectedItems.Count - 1 Then
                            query = query & "ComputerName=@Computer" & computerNames.Count & ") "
                        Else
                            query = query & "ComputerName=@Computer" & computerNames.Count & " OR "
                        End If
                        computerNames.Add(Form1.ComputersLst.SelectedItems.Item(i).Text)
                        i = i + 1
                    Next
                    query = query & "AND DomainName=@DomainName"
                    Dim objConnection As New MySqlConnection(LoadDBSettings())
                    Dim objCommand As New MySqlCommand(query, objConnection)
                    ' Binds each placeholder to the name stored at the same position, matching the
                    ' numbering used while the query was built.
                    For n As Integer = 0 To computerNames.Count - 1
                        objCommand.Parameters.AddWithValue("@Computer" & n, computerNames(n))
                    Next
                    objCommand.Parameters.AddWithValue("@DomainName", Form1.DomainsCombo.Text)

                    Dim myReader As MySqlDataReader
                    objConnection.Open()
                    myReader = objCommand.ExecuteReader
                    ' Same row layout, conversions and stale check as in the all-computers loop
                    ' above.
                    Do While myReader.Read = True
                        Form1.ComputerInfoLst.Items.Add(myReader.GetString(1), 0)
                        Dim cmp As String = myReader.GetString(1)
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(2))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(5))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(6))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(7))
                        Dim onlinedate As DateTime = CDate(myReader.GetString(7))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(8))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(9)).ToString("###,###,###,###") & " MB")
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(10)).ToString("###,###,###,###") & " MB")
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(11))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(12))
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(myReader.GetString(13)).ToString("###,###,###,###") & " MB")
                        Dim chkalwayson As Boolean = myReader.GetString(14)
                        Dim chkontimestramp As Integer = myReader.GetString(15)
                        Dim chkstate As Boolean = myReader.GetString(16)
                        Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(myReader.GetString(17))
                        Form1.ComputerInfoLst.Items.Item(x).ImageIndex = (CheckForStaleConnection(cmp, chkontimestramp, chkstate, onlinedate))
                        x = x + 1
                    Loop
                    myReader.Close()
                    objConnection.Close()
                End If
            End If
        Else
            ' From here to the end of the method, any runtime error is passed over and execution
            ' resumes with the next statement. Such errors include a CDate, CInt or Decimal.Parse
            ' failure on a malformed line, or a file that cannot be opened.
            On Error Resume Next
            If Form1.AllComputersOptn.Checked = True Then
                ' Each computer is stored as DirectoryData\Data\ComputerInfo\<name>.lgn, one field
                ' per line.
                If IO.Directory.Exists(Form1.DirectoryData.Text & "\Data\ComputerInfo\") Then
                    Dim dirs2() As String
                    Dim file2 As String
                    dirs2 = IO.Directory.GetFiles(Form1.DirectoryData.Text & "\Data\ComputerInfo\", "*.lgn")
                    For Each file2 In dirs2
                        If IO.File.Exists(file2) Then
                            If file2.Length > 0 Then
                                Dim count As Integer = 0
                                Dim reader As New IO.StreamReader(file2)
                                Dim valueRead As String = reader.ReadLine
                                Dim compname As String
                                Dim compdate As DateTime
                                Dim chkalwayson As Boolean
                                Dim chkontimestramp As Integer
                                Dim chkstate As Boolean
                                ' Compared with <>, Nothing counts as an empty string. An empty
                                ' file (ReadLine returns Nothing) and a blank first line therefore
                                ' both skip the file without adding a row or advancing x.
                                If valueRead <> Nothing Then
                                    ' Each line of the file maps to a fixed field by position: 1
                                    ' name, 2 to 6 text (5 also parsed as the date), 7, 8 and 11
                                    ' megabyte sizes, 12 to 14 flags, 15 text. Lines after the
                                    ' fifteenth are read but ignored, and this order mirrors the
                                    ' database columns so both sources fill the same ListView
                                    ' columns.
                                    Do Until valueRead Is Nothing
                                        count += 1
                                        If count = 1 Then
                                            Form1.ComputerInfoLst.Items.Add(valueRead, 0)
                                        End If

                                        If count = 1 Then
                                            compname = valueRead
                                        End If

                                        If count = 2 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If
                                        If count = 3 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If

                                        If count = 4 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If

                                        If count = 5 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                            compdate = CDate(valueRead)
                                        End If
                                        If count = 6 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If
                                        If count = 7 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                                        End If
                                        If count = 8 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                                        End If
                                        If count = 9 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If
                                        If count = 10 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If
                                        If count = 11 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                                        End If
                                        If count = 12 Then
                                            chkalwayson = CBool(valueRead)
                                        End If
                                        If count = 13 Then
                                            chkontimestramp = CInt(valueRead)
                                        End If
                                        If count = 14 Then
                                            chkstate = CBool(valueRead)
                                        End If

                                        If count = 15 Then
                                            Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                        End If
                                        valueRead = reader.ReadLine
                                    Loop
                                    ' Runs once per file after every line is read, using the name,
                                    ' date and flag values gathered in the loop.
                                    Form1.ComputerInfoLst.Items.Item(x).ImageIndex = (CheckForStaleConnection(compname, chkontimestramp, chkstate, compdate))
                                    x = x + 1
                                End If
                                ' Closed as well when the file is empty or its first line blank.
                                reader.Close()
                            End If
                            i = i + 1
                        End If
                    Next
                End If
            Else

                ' Opens only the files named after the selected computers. A selection without a
                ' matching file adds no row, but i still advances so it keeps pace with the For
                ' Each.
                Dim obj As Object = Form1.ComputersLst.SelectedItems.Item(i)
                For Each obj In Form1.ComputersLst.SelectedItems
                    If IO.File.Exists(Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputersLst.SelectedItems.Item(i).Text & ".lgn") Then
                        Dim count As Integer = 0
                        Dim filepath As String = Form1.DirectoryData.Text & "\Data\ComputerInfo\" & Form1.ComputersLst.SelectedItems.Item(i).Text & ".lgn"
                        Dim reader As New IO.StreamReader(filepath)
                        Dim valueRead As String = reader.ReadLine
                        Dim compdate As DateTime
                        Dim chkalwayson As Boolean
                        Dim chkontimestramp As Integer
                        Dim chkstate As Boolean
                        ' Uses the same line-to-field mapping as the all-computers file loop
                        ' above.
                        Do Until valueRead Is Nothing
                            count += 1
                            If count = 1 Then
                                Form1.ComputerInfoLst.Items.Add(valueRead, 0)
                            End If

                            If count = 2 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If
                            If count = 3 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If

                            If count = 4 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If

                            If count = 5 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                                compdate = CDate(valueRead)
                            End If
                            If count = 6 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If
                            If count = 7 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                            End If
                            If count = 8 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                            End If
                            If count = 9 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If
                            If count = 10 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If
                            If count = 11 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(Decimal.Parse(valueRead).ToString("###,###,###,###") & " MB")
                            End If
                            If count = 12 Then
                                chkalwayson = CBool(valueRead)
                            End If
                            If count = 13 Then
                                chkontimestramp = CInt(valueRead)
                            End If
                            If count = 14 Then
                                chkstate = CBool(valueRead)
                            End If
                            If count = 15 Then
                                Form1.ComputerInfoLst.Items.Item(x).SubItems.Add(valueRead)
                            End If
                            valueRead = reader.ReadLine
                        Loop
                        ' Here the stale check gets the selected item's text as the name, not the
                        ' file's first line.
                        Form1.ComputerInfoLst.Items.Item(x).ImageIndex = (CheckForStaleConnection(Form1.ComputersLst.SelectedItems.Item(i).Text, chkontimestramp, chkstate, compdate))
                        x = x + 1
                        reader.Close()
                    End If
                    i = i + 1
                Next

            End If

        End If

        ' Form1.columnheader serves as the loop variable; a width of -2 is the ListView autosize
        ' value that sizes each column by its heading.
        For Each Form1.columnheader In Form1.ComputerInfoLst.Columns
            Form1.columnheader.Width = -2
        Next
    End Function

End Module
