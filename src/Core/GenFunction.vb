Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core

    ''' <summary>Session check, client scripts and the error log that the pages share.</summary>
    Public Class GenFunction

        ''' <summary>Sends the browser to the sign-in address of Web.config when the session holds no head office.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Trim(CStr(context.Session("HoCode"))) = "" Then
                context.Response.Redirect(VirtualPathUtility.ToAbsolute(ConfigurationManager.AppSettings("LoginUrl")) & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>Registers the script on the page, so that it runs after a full load and after an async postback.</summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTag As Boolean = False)
            ' Wrapping in a document-ready handler makes the script wait until the page elements exist.
            If addScriptTag Then script = "$(document).ready(function() {   " + script + "});"
            ' A random number keeps keys registered within the same second distinct.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & CStr(Rnd(1500)), script, True)
        End Sub

        ''' <summary>Appends one line (time, message, exception and the two strings) to the log file of Web.config.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal details As String)
            Dim logFile As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            File.AppendAllText(logFile, String.Join(" | ", Now.ToString("yyyy-MM-dd HH:mm:ss"), message, ex.GetType().FullName & ": " & ex.Message, source, details) & Environment.NewLine)
        End Sub

    End Class

End Namespace
