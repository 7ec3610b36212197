Imports System.Configuration
Imports System.Data
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Runs the BLLs' queries on the database that the connection string "CRM" names.</summary>
    Friend Module DataAccess

        ''' <summary>The rows of sql, with values(i) as its parameter @pi.</summary>
        Friend Function FillTable(ByVal sql As String, ByVal values As IList(Of Object)) As DataTable
            Dim table As New DataTable
            Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CRM").ConnectionString)
                Using command As New NpgsqlCommand(sql, connection)
                    For i As Integer = 0 To values.Count - 1
                        command.Parameters.AddWithValue("p" & i, values(i))
                    Next
                    Using adapter As New NpgsqlDataAdapter(command)
                        adapter.Fill(table)
                    End Using
                End Using
            End Using
            Return table
        End Function

    End Module

End Namespace
