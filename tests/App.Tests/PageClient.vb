Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>A browser's session with the program as scripts/start.sh serves it: its cookies and the last page it got.</summary>
Class PageClient

    Public Const Site As String = "http://127.0.0.1:8093"
    Public Const ResultsPage As String = "/CRM/CRMRadiologyLabResults.aspx"
    Private ReadOnly _client As HttpClient
    Public Property Html As String

    Sub New(Optional ByVal followRedirects As Boolean = True)
        _client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = followRedirects})
        _client.BaseAddress = New Uri(Site)
    End Sub

    ''' <summary>Signs in through the CRM sign-in stand-in, which brings the browser back to the results page.</summary>
    Shared Function SignIn(ByVal ptNo As String) As PageClient
        Dim client As New PageClient
        client.Post("/CRM/CRMLogin.aspx", {New KeyValuePair(Of String, String)("PtNo", ptNo)})
        Return client
    End Function

    Function [Get](ByVal path As String) As HttpResponseMessage
        Return Keep(_client.GetAsync(path).Result)
    End Function

    Function Post(ByVal path As String, ByVal fields As IEnumerable(Of KeyValuePair(Of String, String))) As HttpResponseMessage
        Return Keep(_client.PostAsync(path, New FormUrlEncodedContent(fields)).Result)
    End Function

    Private Function Keep(ByVal response As HttpResponseMessage) As HttpResponseMessage
        Html = response.Content.ReadAsStringAsync().Result
        Return response
    End Function

    ''' <summary>Posts the results page back as the browser does when a script presses the hidden button target: its
    ''' hidden fields as they are but for the changes, and its ticked print boxes (ticked, where given, names the rows).</summary>
    Sub PostBack(ByVal target As String, ByVal changes As IDictionary(Of String, String), Optional ByVal ticked As Integer() = Nothing)
        Dim fields As New Dictionary(Of String, String)
        Dim row As Integer = 0
        For Each input As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim name As String = Attribute(input.Value, "name")
            If Attribute(input.Value, "type") = "hidden" Then fields(name) = WebUtility.HtmlDecode(Attribute(input.Value, "value"))
            If Attribute(input.Value, "type") = "checkbox" Then
                row += 1
                If If(ticked Is Nothing, input.Value.Contains("checked"), ticked.Contains(row)) Then fields(name) = "on"
            End If
        Next
        For Each change As KeyValuePair(Of String, String) In changes
            fields(change.Key) = change.Value
        Next
        fields("__EVENTTARGET") = target
        Post(ResultsPage, fields)
    End Sub

    ''' <summary>The rows of the table with that id, each row's cells as text.</summary>
    Function Rows(ByVal tableId As String) As List(Of String())
        Dim table As String = Regex.Match(Html, "<table id=""" & tableId & """.*?</table>", RegexOptions.Singleline).Value
        Return Regex.Matches(table, "<tr.*?</tr>", RegexOptions.Singleline).Cast(Of Match).Skip(1).Select(
            Function(r) Regex.Matches(r.Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match).Select(
                Function(c) Regex.Replace(Regex.Replace(c.Groups(1).Value, "<(?![^>]*checkbox)[^>]*>", ""), "\s+", " ").Trim()).ToArray()).ToList()
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return Regex.Match(tag, "\s" & name & "=""([^""]*)""").Groups(1).Value
    End Function

End Class
