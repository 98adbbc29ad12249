' Runs commands built by the business classes against the PostgreSQL database named by the "CAS"
' connection string. Each call gets a new connection that its Using block disposes, so callers
' pass only a command and never hold a connection.
Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core
    Friend Module DataAccess
        Private Function NewConnection() As NpgsqlConnection
            Return New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
        End Function

        Public Function GetDataTable(ByVal cmd As NpgsqlCommand) As DataTable
            Dim dtable As New DataTable()
            ' Fill opens and closes the connection itself, so no Open call is needed here, unlike
            ' ExecuteNonQuery.
            Using con As NpgsqlConnection = NewConnection()
                cmd.Connection = con
                Using adapter As New NpgsqlDataAdapter(cmd)
                    adapter.Fill(dtable)
                End Using
            End Using
            Return dtable
        End Function

        Public Function ExecuteNonQuery(ByVal cmd As NpgsqlCommand) As Integer
            Using con As NpgsqlConnection = NewConnection()
                con.Open()
                cmd.Connection = con
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Module
End Namespace
