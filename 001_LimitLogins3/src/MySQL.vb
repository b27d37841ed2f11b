Option Explicit On
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms
Imports System
Imports System.Threading
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Data
Module MySQL

    'Builds the SQL connection string from the database settings held on Form1, once any of
    'dbGlobalIsSet, dbDomainIsSet or dbSubServerIsSet is set.
    Public Function LoadDBSettings() As Object

        ' If none of the three flags is set, the function returns Nothing.
        If Form1.dbGlobalIsSet = True Or Form1.dbDomainIsSet = True Or Form1.dbSubServerIsSet = True Then
            ' The port is always 3306 and the connect timeout 20 seconds; only name, server, user
            ' and password come from Form1.
            LoadDBSettings = "Database=" & Form1.dbName & ";Server=" & Form1.dbServer & ";Port=3306;User Id=" & Form1.dbUser & ";Password=" & Form1.dbPass & ";Connection Timeout=20"
        Else

        End If

    End Function

    ' Description: This routine can be used to perform INSERT, UPDATE, 
    ' DELETE actions on the database.
    ' Tables Affected: depends on query string
    ' Returns: an integer value indicating the number of rows affected
    '   
    ' Arguments: query - an SQL INSERT, UPDATE, DELETE statement
    '   
    Public Function MySQLupdateRecord(ByVal query As String) As Integer

        Dim cn As New MySqlConnection(LoadDBSettings())
        ' Any exception is logged and gives 0, the same as a statement that changed no rows.
        Try
            Dim cmd As MySqlCommand
            Dim rowsReturned As Integer = 0
            cmd = New MySqlCommand(query, cn)
            cn.Open()

            rowsReturned = cmd.ExecuteNonQuery()
            cn.Close()
            Return rowsReturned

        Catch exc As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & exc.StackTrace & " - (" & Err.Description & ")")
        Finally

            'before you exit the function, check to make sure the connection is closed
            If cn.State <> ConnectionState.Closed Then
                cn.Close()
            End If
        End Try

    End Function

    Public Function MySQLCountRowsInQuery(ByVal query2 As String) As Integer
        Dim cn As New MySqlConnection(LoadDBSettings())
        Dim ct As Integer

        ' On any exception, which is logged, the function returns 0, not the partial count.
        Try
            Dim cmd As New MySqlCommand(query2, cn)
            cn.Open()
            Dim dr As MySqlDataReader = cmd.ExecuteReader
            ' Every row is read to the end to count it, so the cost grows with the result size.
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
