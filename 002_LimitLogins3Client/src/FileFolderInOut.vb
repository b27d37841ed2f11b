' Provides file helpers: counting files that match a search pattern, returning one decrypted line
' of a text file, and deleting every occurrence of a substring from a string. Each function
' catches its own exceptions and sends a message to WriteErrorLog instead of rethrowing, so on
' failure the caller gets the default value of the return type.
Imports System.IO
Imports System.Security.Cryptography

Module FileFolderInOut

    Function CountFiles(ByVal strDir As String, ByVal strExtension As String, ByVal strSubDirectories As Boolean) As Int32

        Try
            Dim intFileCount As Integer
            intFileCount = 0

            ' A missing directory is not treated as an error, and the count stays 0.
            If Directory.Exists(strDir) Then
                If strSubDirectories = True Then
                    Dim d1 As String
                    ' strExtension is passed to GetFiles as a search pattern, so it takes
                    ' wildcards such as *.txt, and AllDirectories also counts matches in every
                    ' nested folder.
                    Dim dinfo1() As String = Directory.GetFiles(strDir, strExtension, System.IO.SearchOption.AllDirectories)

                    For Each d1 In dinfo1
                        intFileCount = intFileCount + 1
                    Next d1

                Else
                    Dim d2 As String
                    Dim dinfo2() As String = Directory.GetFiles(strDir, strExtension)

                    For Each d2 In dinfo2
                        intFileCount = intFileCount + 1
                    Next d2
                End If
            End If

            CountFiles = intFileCount

        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err().Description & ")")
        End Try

    End Function

    'Like textbox.readline.
    Function ReadLine(ByVal strPathAndFileName As String, ByVal strLineNumber As Integer, Optional ByVal strKey As String = "YOUR_ENCRYPTION_KEY") As String
        Try
            Dim intLineCount As Integer
            Dim strLine As String
            Dim strLineOut As String
            Dim ts As Object
            strLineOut = ""
            ts = New IO.StreamReader(strPathAndFileName)
            strLine = ts.ReadLine

            ' Line numbers are 1-based, and the whole file is read even after a match. A number
            ' past the end, or an empty matching line, leaves the result as an empty string.
            While Not strLine Is Nothing
                intLineCount += 1
                If intLineCount = strLineNumber Then
                    If Not String.IsNullOrEmpty(strLine) Then
                        ' Only the chosen line is decrypted with strKey.
                        strLineOut = Crypto.Decrypt(strLine, strKey)
                    End If
                End If
                strLine = ts.ReadLine
            End While
            ts.Close()
            ReadLine = strLineOut
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err().Description & ")")
        End Try
    End Function

    Function Strip(ByVal psLine As String, ByVal psRemoveStr As String) As String
        'pass a string and the characters you want deleted
        Dim lCtr As Integer
        Try
            lCtr = InStr(psLine, psRemoveStr)
            Do Until lCtr = 0
                ' For example, Strip("a-b-c", "-") finds "-" at 2, giving "ab-c", then finds it at
                ' 3, giving "abc", and stops when InStr returns 0.
                psLine = Left$(psLine, lCtr - 1) & Mid$(psLine, lCtr + Len(psRemoveStr))
                lCtr = InStr(psLine, psRemoveStr)
            Loop
            Strip = psLine
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err().Erl & ") - Err#(" & Err().Number & ") - " & ex.StackTrace & " - (" & Err().Description & ")")
        End Try
    End Function

End Module
