Imports System.Data
Imports System.Web.UI

''' <summary>The print preview that the CRM results page opens: the results ticked there (Session("PrintData"))
''' as a printable table. Served at ~/LabResult/ResultPrintPreview.aspx and ~/Radiology/RadiologyResultPrintPreview.aspx.</summary>
Public Class ResultPrintPreview
    Inherits Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Each pair is the session table's column name, then the header text. This order fixes the
    ''' order of cells, so cell 1 is the serial number and cell 6 the report type. Every name must
    ''' exist in the table, because DataRow throws on an unknown column.
    ''' </summary>
    Private Shared ReadOnly Columns As String()() = {
        New String() {"BmNo", "Bill No"}, New String() {"BmcSlno", "Sl No"}, New String() {"BmcCnt", "Count"},
        New String() {"PdCode", "Code"}, New String() {"PdSubCode", "Sub code"}, New String() {"PGCODE", "Group"},
        New String() {"REPTYPE", "Report type"}}

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        ' Only the request path picks the title: a path under /Radiology/ in any letter case gives
        ' "Radiology results", and any other path gives "Lab results".
        Dim title As String = If(Request.Path.StartsWith("/Radiology/", StringComparison.OrdinalIgnoreCase), "Radiology", "Lab") & " results"
        ' TryCast gives Nothing when the session has no entry or holds another type. Then only the
        ' header row is written.
        Dim data As DataTable = TryCast(Session("PrintData"), DataTable)
        writer.Write("<!DOCTYPE html><html><head><title>" & title & "</title></head><body><h2>" & title & "</h2>" &
                     "<table id=""tblPrintData"" border=""1"" cellpadding=""4"" style=""border-collapse: collapse;""><tr>")
        For Each column As String() In Columns
            writer.Write("<th>" & column(1) & "</th>")
        Next
        writer.Write("</tr>")
        If data IsNot Nothing Then
            For Each row As DataRow In data.Rows
                writer.Write("<tr>")
                For Each column As String() In Columns
                    ' Convert.ToString turns DBNull into an empty cell, and each value is
                    ' HTML-encoded before it is written.
                    writer.Write("<td>" & HttpUtility.HtmlEncode(Convert.ToString(row(column(0)))) & "</td>")
                Next
                writer.Write("</tr>")
            Next
        End If
        writer.Write("</table></body></html>")
    End Sub

End Class
