Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The page's shared helpers: the session check, dates in a given format, the error log and
    ''' scripts for the browser.
    ''' </summary>
    Public Class GenFunction
        Private Shared ReadOnly LogLock As New Object

        ''' <summary>
        ''' A session without HoCode (new or expired) is sent to the login URL of web.config.
        ''' Redirect ends the request by aborting the thread, which Page_Load's catch logs.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("HoCode") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("LoginUrl"), True)
            End If
        End Sub

        ''' <summary>Parses the text in the format; text that does not fit throws.</summary>
        Public Sub ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String)
            value = Date.ParseExact(text, format, CultureInfo.InvariantCulture)
        End Sub

        Public Function GetDateString(ByVal value As Object, ByVal format As String) As String
            Return CDate(value).ToString(format, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Appends the message and the exception to the error log named in web.config.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userCode As String, ByVal formName As String)
            Dim path As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("ErrorLogPath"))
            ' Requests log at the same time; one writer at a time keeps each entry.
            SyncLock LogLock
                Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
                File.AppendAllText(path, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & userCode & " " & formName & vbLf & ex.ToString() & vbLf)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Makes the browser run the script on the first load and after each partial postback:
        ''' a startup script (True) runs once the form's controls exist, any other script (False)
        ''' where the form begins.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal startup As Boolean)
            If startup Then
                ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, True)
            Else
                ScriptManager.RegisterClientScriptBlock(page, page.GetType(), script, script, True)
            End If
        End Sub
    End Class
End Namespace
