Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.DirectoryServices

Partial Module FileFolderInOut

    ''' <summary>
    ''' Returns how many files in strDir match the strExtension search pattern, recursing into every
    ''' subfolder only when strSubDirectories is True; a missing folder gives 0, and after a logged
    ''' exception the function also returns its default 0.
    ''' </summary>
    Public Function CountFiles(ByVal strDir As String, ByVal strExtension As String, ByVal strSubDirectories As Boolean) As Int32
        Try
            Dim intFiles As Int32

            If System.IO.Directory.Exists(strDir) Then
                If strSubDirectories = True Then
                    Dim strFoundFiles As String()
                    strFoundFiles = System.IO.Directory.GetFiles(strDir, strExtension, System.IO.SearchOption.AllDirectories)
                    For Each filename As String In strFoundFiles
                        intFiles = intFiles + 1
                    Next
                Else
                    Dim strFoundFiles As String()
                    strFoundFiles = System.IO.Directory.GetFiles(strDir, strExtension)
                    For Each filename As String In strFoundFiles
                        intFiles = intFiles + 1
                    Next
                End If
            End If

            CountFiles = intFiles
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function

    Public Function ReadLine(ByVal strPathAndFileName As String, ByVal strLineNumber As Int32) As String
        Try
            Dim intCurrentLineNumber As Int32 = Nothing
            Dim varTheIO As Object = Nothing
            Dim strCurLine As String = Nothing
            Dim strLine As String = ""

            varTheIO = New System.IO.StreamReader(strPathAndFileName)
            strCurLine = varTheIO.ReadLine

            ' StreamReader.ReadLine yields Nothing at end of file, so the loop always reads to the
            ' end even after the wanted line is found.
            Do Until strCurLine Is Nothing
                intCurrentLineNumber = intCurrentLineNumber + 1

                If intCurrentLineNumber = strLineNumber Then strLine = strCurLine

                strCurLine = varTheIO.ReadLine
            Loop

            varTheIO.Close()

            Return strLine
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Each pass rescans from the start, so text joined by a removal is removed too: Strip("aabb",
    ''' "ab") gives "ab" after one pass and "" after the next.
    ''' </summary>
    Public Function Strip(ByVal psLine As String, ByVal psRemoveStr As String) As String
        Dim lLoc As Integer

        lLoc = InStr(psLine, psRemoveStr)
        While lLoc > 0
            psLine = Left(psLine, lLoc - 1) & Mid(psLine, lLoc + Len(psRemoveStr))
            lLoc = InStr(psLine, psRemoveStr)
        End While
        Strip = psLine
    End Function

    ''' <summary>
    ''' Deletes later items whose ToString matches an earlier one, keeping the first; always returns
    ''' Nothing.
    ''' </summary>
    Public Function RemoveDuplicateItemsInListView(ByRef lvwView As ListView) As Object

        Dim i As Int32 = Nothing
        Dim p As Int32 = Nothing

        Try
            With lvwView
                ' BeginUpdate and EndUpdate stop the control redrawing while items are removed.
                .BeginUpdate()

                If .Items.Count > 1 Then
                    For i = 0 To .Items.Count
                        With .Items
                            For p = i + 1 To (.Count - 1)

                                If lvwView.Items.Item(p).ToString = lvwView.Items.Item(i).ToString Then
                                    lvwView.Items.RemoveAt(p)

                                    ' Removal shifts the indexes of the remaining items, so the
                                    ' scan restarts on the whole list through recursion instead of
                                    ' continuing.
                                    RemoveDuplicateItemsInListView(lvwView)

                                    Exit For
                                End If
                            Next p
                        End With
                    Next i
                End If

                .EndUpdate()
            End With

        Catch ex As Exception

        Finally

        End Try

        Return Nothing

    End Function

End Module
