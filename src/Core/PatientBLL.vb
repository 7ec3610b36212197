Imports System.Data

Namespace Cylaza.Mediware.CAS.Core

    Public Class PatientBLL

        ''' <summary>The patients that the criteria keep: PtNo, Salutation, PtFullName, PtGender, PTAGE
        ''' (or the columns given), in the order given.</summary>
        Public Function RetrieveAsDt(ByVal criteria As Criteria, ByVal orderBy As String, ByVal columns As String) As DataTable
            Dim sql As String = "SELECT " & If(columns = "", "ptno AS ""PtNo"", salutation AS ""Salutation"", ptfullname AS ""PtFullName"", " &
                "ptgender AS ""PtGender"", date_part('year', age(ptdob))::int AS ""PTAGE""", columns) &
                " FROM patient" & criteria.WhereClause & If(orderBy = "", "", " ORDER BY " & orderBy)
            Return DataAccess.FillTable(sql, criteria.Values)
        End Function

    End Class

End Namespace
