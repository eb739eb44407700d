Imports System.Web
Imports System.Web.SessionState

''' <summary>
''' A stand-in for the hospital program's sign-in, which is not part of this project. It asks for
''' no user or password: it takes HoCode, OutletCode and CounterCode from the query string or its
''' form, puts them into the session under those names, and sends the browser to the billing
''' parameter page.
''' </summary>
Public Class LoginStub
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim request As HttpRequest = context.Request
        If request("HoCode") <> "" Then
            For Each name As String In {"HoCode", "OutletCode", "CounterCode"}
                context.Session(name) = request(name)
            Next
            context.Response.Redirect("~/Billing/BillingParameter.aspx", False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<html><body><h3>Sign-in stand-in</h3><form method=""post"">" &
            "HoCode <input name=""HoCode"" /> OutletCode <input name=""OutletCode"" /> CounterCode <input name=""CounterCode"" /> " &
            "<input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
