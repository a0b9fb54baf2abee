Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' The database access that the BLL classes share: the SQLite database that the "EMR"
    ''' connection string names.
    ''' </summary>
    Public Class ClassDbFunctions

        ''' <summary>
        ''' Runs a query with its parameters and returns its rows.
        ''' </summary>
        Public Function GetDataTable(ByVal sql As String, ByVal ParamArray parameters() As SqliteParameter) As DataTable
            Dim table As New DataTable
            Using connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
                Using command As New SqliteCommand(sql, connection)
                    command.Parameters.AddRange(parameters)
                    Using adapter As New SqliteDataAdapter(command)
                        adapter.Fill(table)
                    End Using
                End Using
            End Using
            Return table
        End Function
    End Class
End Namespace
