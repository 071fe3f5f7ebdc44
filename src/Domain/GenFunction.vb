Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Domain
    ' Helpers the pages share: the session check, scripts for the browser and the error log.
    Public Class GenFunction
        ' A session with no signed-in user goes to the sign-in page, with the way back.
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserId") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ' The script runs in the browser after the postback, full or partial; without
        ' hasScriptTags it is wrapped in script tags.
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal hasScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, Not hasScriptTags)
        End Sub

        ' Appends a line with the time, the message, the exception and the two notes to the log file.
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal strNote1 As String, ByVal strNote2 As String)
            Dim strPath As String = HttpContext.Current.Server.MapPath(ConfigurationManager.AppSettings("LogFile"))
            File.AppendAllText(strPath, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & strNote1 & " " & strNote2 & " " & ex.ToString().Replace(Environment.NewLine, " | ") & Environment.NewLine)
        End Sub
    End Class
End Namespace
