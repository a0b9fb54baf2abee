Imports System.IO
Imports Mono.Data.Sqlite

' The tests share the site and one database file and change their settings rows, so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes the tests' database (the "EMR" connection string of App.config) anew from the shipped
''' schema, then runs the given SQL on it; or runs SQL on another database file.
''' </summary>
Public Module TestDatabase
    Public Sub Create(ByVal sql As String)
        Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "test.db")
        File.Delete(path)
        Run(path, File.ReadAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql")) & sql)
    End Sub

    Public Sub Run(ByVal path As String, ByVal sql As String)
        Using connection As New SqliteConnection("Data Source=" & path)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Module
