Imports LimitLogins3.FileFolderInOut
Public Class Help

    ''' <summary>
    ''' Saves under the name typed in TempSaveName, replacing any page of that name, then rescans
    ''' the folder so the page appears in the list; typing Setup writes Help\Setup.rtf and lists
    ''' Setup.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        Try
            Dim strFilePath As String
            strFilePath = My.Application.Info.DirectoryPath & "\Help\" & TempSaveName.Text & ".rtf"

            HelpRichText.SaveFile(strFilePath)

            HelpCombo.Items.Clear()

            If IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Help\") Then
                Dim fileArray() As String = IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Help\", "*.rtf")
                Dim strFileNames As String
                For Each strFileNames In fileArray
                    If strFileNames <> "" Then
                        strFileNames = IO.Path.GetFileName(strFileNames)
                        ' Strip, from FileFolderInOut, is given the extension so the list holds
                        ' bare names, which HelpCombo_SelectedIndexChanged turns back into paths
                        ' by appending .rtf.
                        strFileNames = Strip(strFileNames, ".rtf")

                        HelpCombo.Items.Add(strFileNames)
                    End If
                Next
            End If

            ' If the folder has no .rtf files, Items(0) raises, the catch logs it and the list
            ' stays empty.
            HelpCombo.Text = HelpCombo.Items(0)
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub


    Private Sub Help_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            HelpCombo.Items.Clear()

            If IO.Directory.Exists(My.Application.Info.DirectoryPath & "\Help\") Then
                Dim fileArray() As String = IO.Directory.GetFiles(My.Application.Info.DirectoryPath & "\Help\", "*.rtf")
                Dim strFileNames As String
                For Each strFileNames In fileArray
                    If strFileNames <> "" Then
                        strFileNames = IO.Path.GetFileName(strFileNames)
                        strFileNames = Strip(strFileNames, ".rtf")

                        HelpCombo.Items.Add(strFileNames)
                    End If
                Next
            End If

            HelpCombo.Text = HelpCombo.Items(0)

            Dim intCount As Integer
            Dim objReader As Object
            Dim strLine As String
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                objReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")

                strLine = objReader.ReadLine()
                Do Until strLine Is Nothing
                    intCount = intCount + 1

                    If intCount = 237 Then Me.Text = strLine
                    If intCount = 238 Then HelpTitleLbl.Text = strLine
                    If intCount = 239 Then SaveBtn.Text = strLine

                    strLine = objReader.ReadLine()
                Loop

                objReader.Close()
            End If

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub


    Private Sub HelpCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpCombo.SelectedIndexChanged
        Try
            ' The path is rebuilt from the displayed name, so a name that matches no file in Help
            ' throws and is logged.
            HelpRichText.LoadFile(My.Application.Info.DirectoryPath & "\Help\" & HelpCombo.Text & ".rtf")
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub
End Class
