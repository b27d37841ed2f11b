Option Explicit On
Module MySQL

    'The console copies its database choice to Database.ini beside Logins.exe on the share, in
    'the layout of its .dmn files: line 1 share path, line 2 "True", lines 3 to 6 the server,
    'database name, user and password, each encrypted with its own key.
    Public Function CheckIfDB() As Boolean
        Return File.Exists(My.Application.Info.DirectoryPath & "\Database.ini")
    End Function

    'Builds the connection string from MainFrm's connection fields, read from Database.ini once.
    Public Function LoadDBSettings() As String

        If MainFrm.dbSettingsHaveBeenSet = False Then
            MainFrm.varNetworkAddress = ReadLine(My.Application.Info.DirectoryPath & "\Database.ini", 3, "SERVER_KEY_PLACEHOLDER")
            MainFrm.varDatabaseName = ReadLine(My.Application.Info.DirectoryPath & "\Database.ini", 4, "NAME_KEY_PLACEHOLDER")
            MainFrm.varUserName = ReadLine(My.Application.Info.DirectoryPath & "\Database.ini", 5, "USER_KEY_PLACEHOLDER")
            MainFrm.varPassword = ReadLine(My.Application.Info.DirectoryPath & "\Database.ini", 6, "PASS_KEY_PLACEHOLDER")
            MainFrm.dbSettingsHaveBeenSet = True
        End If

        LoadDBSettings = "Database=" & MainFrm.varDatabaseName & ";Server=" & MainFrm.varNetworkAddress & ";Port=" & MainFrm.varPort & _
            ";User Id=" & MainFrm.varUserName & ";Password=" & MainFrm.varPassword & ";Connection Timeout=" & MainFrm.varConnectionTimeout & _
            ";Pooling=" & MainFrm.str75PoolConnection & ";Min Pool Size=" & MainFrm.varMinPoolSize

    End Function

    ' Performs an INSERT, UPDATE or DELETE, with the values of its @-named parameters, and returns
    ' the number of rows affected (0 on error).
    Public Function MySQLupdateRecord(ByVal query As String, ByVal ParamArray parameters() As MySqlParameter) As Integer

        Dim cn As New MySqlConnection(LoadDBSettings())
        Try
            Dim cmd As New MySqlCommand(query, cn)
            cmd.Parameters.AddRange(parameters)
            cn.Open()
            Return cmd.ExecuteNonQuery()
        Catch exc As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & exc.StackTrace & " - (" & Err.Description & ")")
        Finally
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        End Try

    End Function

    Public Function MySQLCountRowsInQuery(ByVal query2 As String) As Integer
        Dim cn As New MySqlConnection(LoadDBSettings())
        Dim ct As Integer

        Try
            Dim cmd As New MySqlCommand(query2, cn)
            cn.Open()
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ct += 1
            End While
            dr.Close()
            Return ct
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        End Try
    End Function

End Module
