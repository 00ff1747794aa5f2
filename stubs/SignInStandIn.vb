' Stand-in for the sign-in of the larger hospital program, which is not part of this project.
' It checks no user name and no password: it puts the HoCode and OutletCode it is given (query string
' or its two-field form) into the session and sends the browser back to ReturnUrl (the page when none).
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If String.IsNullOrEmpty(context.Request("HoCode")) Then
            context.Response.ContentType = "text/html"
            context.Response.Write("<html><body><form method=""post"">Head office <input name=""HoCode"" /> Outlet <input name=""OutletCode"" /> <input type=""submit"" value=""Sign in"" /></form></body></html>")
            Return
        End If
        context.Session("HoCode") = context.Request("HoCode")
        context.Session("OutletCode") = context.Request("OutletCode")
        Dim returnUrl As String = context.Request("ReturnUrl")
        If String.IsNullOrEmpty(returnUrl) Then returnUrl = VirtualPathUtility.ToAbsolute("~/Radiology/RadiologyParameterSetting.aspx")
        context.Response.Redirect(returnUrl)
    End Sub
End Class
