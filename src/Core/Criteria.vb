Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Conditions on a table's columns, read as a WHERE clause whose values go as parameters @p0, @p1, ...</summary>
    Public Class Criteria

        Private ReadOnly _where As New System.Text.StringBuilder
        Private ReadOnly _values As New List(Of Object)

        ''' <summary>Adds "field compare value", joined to the conditions before it by joinWith (AND where empty).</summary>
        Public Sub Add(ByVal field As String, ByVal compare As String, ByVal value As Object, ByVal joinWith As String)
            If _where.Length > 0 Then _where.Append(" " & If(joinWith = "", "AND", joinWith) & " ")
            _where.Append(field & " " & compare & " @p" & _values.Count)
            _values.Add(value)
        End Sub

        Friend ReadOnly Property WhereClause As String
            Get
                Return If(_where.Length = 0, "", " WHERE " & _where.ToString())
            End Get
        End Property

        Friend ReadOnly Property Values As IList(Of Object)
            Get
                Return _values
            End Get
        End Property

    End Class

End Namespace
