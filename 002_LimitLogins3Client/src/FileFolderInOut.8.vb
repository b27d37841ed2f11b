Imports System.IO
Imports MySql.Data.MySqlClient

Partial Module FileFolderInOut

    Public Function RemoteExeFile()
        Return Nothing
    End Function

End Module
