Imports System.Configuration
Imports System.Globalization
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Domain
    Public Class GenFunction

        ' Sends a browser whose session holds no signed-in user to the sign-in page, which brings it back.
        Public Sub CheckSession()
            Dim context = HttpContext.Current
            If context.Session("UserName") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        Public Function ConvertToDate(text As String, ByRef result As DateTime, format As String) As Boolean
            Return DateTime.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, result)
        End Function

        ' Runs the script in the browser after the response, after a full or an UpdatePanel postback;
        ' with afterPageLoad it waits until the page has loaded.
        Public Sub RunScript(page As Page, script As String, afterPageLoad As Boolean)
            If afterPageLoad Then script = "$(function () { " & script & " });"
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, True)
        End Sub
    End Class
End Namespace
