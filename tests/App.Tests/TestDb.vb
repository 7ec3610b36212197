Imports System.Configuration
Imports Npgsql

''' <summary>Rows that a test puts into the database for itself, under numbers of its own.</summary>
Module TestDb

    Private ReadOnly Stamp As String = DateTime.UtcNow.ToString("HHmmssfff")

    ''' <summary>A number that no other run or test uses: prefix and this run's stamp.</summary>
    Function NewNo(ByVal prefix As String) As String
        Return prefix & Stamp
    End Function

    Sub Run(ByVal sql As String, ParamArray values() As Object)
        Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CRM").ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Sub AddPatient(ByVal ptNo As String, ByVal gender As String, ByVal born As Date)
        Run("INSERT INTO patient VALUES (@p0, 'Mr.', @p1, @p2, @p3)", ptNo, "Test " & ptNo, gender, born)
    End Sub

    Sub AddProcedure(ByVal pdCode As String, ByVal repType As String)
        Run("INSERT INTO procedure_detail VALUES (@p0, @p1, @p2, 'GRP') ON CONFLICT DO NOTHING", pdCode, "Test " & pdCode, repType)
    End Sub

    ''' <summary>A bill with an item for each code; items(i) is its serial number i + 1, checked and printed as given ("Y"/"N").</summary>
    Sub AddBill(ByVal billNo As String, ByVal ptNo As String, ByVal billDate As Date, ParamArray items()() As String)
        Run("INSERT INTO bill_master VALUES (@p0, @p1, @p2)", billNo, ptNo, billDate)
        For i As Integer = 0 To items.Length - 1
            Run("INSERT INTO bill_child VALUES (@p0, @p1, 1, @p2)", billNo, i + 1, items(i)(0))
            Run("INSERT INTO test_status VALUES (@p0, @p1, @p2, @p3, @p4)", billNo, i + 1, items(i)(0), items(i)(1), items(i)(2))
        Next
    End Sub

End Module
