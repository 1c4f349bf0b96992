' Part of the stand-in for the database providers that can't be had here (Jet and SQL Server behind
' OleDb or SqlClient): it finds a database by its name in the data folder and gives a SQLite
' connection to it, through Mono.Data.Sqlite.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.StandIns

    Friend Module Databases

        ''' <summary>The environment variable that names the data folder; without it, the working folder.</summary>
        Public Const Setting As String = "DATABASE_FOLDER"

        ''' <summary>
        ''' A connection, not yet open, to the database of this name: the file name.sqlite in the data
        ''' folder, whatever the case of its letters. Opening it fails when there is no such file.
        ''' </summary>
        Public Function Connection(ByVal name As String) As SqliteConnection
            Dim folder As String = If(Environment.GetEnvironmentVariable(Setting), Directory.GetCurrentDirectory())
            Dim file As String = Path.Combine(folder, name & ".sqlite")
            If Directory.Exists(folder) Then
                For Each found As String In Directory.GetFiles(folder, "*.sqlite")
                    If String.Equals(Path.GetFileName(found), name & ".sqlite", StringComparison.OrdinalIgnoreCase) Then file = found
                Next
            End If
            Return New SqliteConnection("Data Source=" & file & ";FailIfMissing=True")
        End Function

    End Module

End Namespace
