' STAND-IN for the wider site's CRM sign-in service, which is not part of this project: it asks for a
' patient number, keeps it in Session("CRMPtno") and sends the user to the results page. No password.
Public Class CrmLogin
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim ptNo As String = If(context.Request.Form("PtNo"), "").Trim()
        If ptNo.Length > 0 Then
            context.Session("CRMPtno") = ptNo
            context.Response.Redirect("~/CRM/CRMRadiologyLabResults.aspx", False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>CRM sign-in</title></head><body>" &
            "<form method=""post""><label>Patient number <input name=""PtNo"" autofocus></label> " &
            "<input type=""submit"" value=""Sign in""></form></body></html>")
    End Sub

End Class
