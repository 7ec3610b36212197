Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>Helpers shared by the CRM pages.</summary>
    Public Class GenFunction

        ''' <summary>Sends a request that has no CRM patient in its session to the CRM sign-in, ending it there.</summary>
        Public Sub CheckCRMSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("CRMPtno") Is Nothing Then
                context.Response.Redirect("~/CRM/CRMLogin.aspx", True)
            End If
        End Sub

        ''' <summary>Has the browser run the script after this full load or partial postback: after the page's
        ''' elements when runAfterLoad, else where the form starts. Each call adds a script of its own.</summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal runAfterLoad As Boolean)
            Dim key As String = Guid.NewGuid().ToString()
            If runAfterLoad Then
                ScriptManager.RegisterStartupScript(page, GetType(GenFunction), key, script, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, GetType(GenFunction), key, script, True)
            End If
        End Sub

        Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
            Return value.ToString(format)
        End Function

    End Class

End Namespace
