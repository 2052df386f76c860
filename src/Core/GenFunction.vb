Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Mediware.CAS.Core
    Public Class GenFunction
        ''' <summary>Sends a browser with no signed-in user to the sign-in page, and ends the request.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            ' CStr of a missing session value gives Nothing, which IsNullOrEmpty treats the same
            ' as an empty user code, so both cases redirect.
            If String.IsNullOrEmpty(CStr(context.Session("UserCode"))) Then
                ' The raw URL, query string included, is URL-encoded into ReturnUrl so the sign-in
                ' page can send the browser back; passing True ends the response here, so no page
                ' code after this call runs.
                context.Response.Redirect(VirtualPathUtility.ToAbsolute("~/Login.aspx") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        Public Function GetDateString(ByVal value As Object, ByVal format As String) As String
            ' Output uses en-GB separators and names whatever the server culture is, but a string
            ' value is still parsed by Convert.ToDateTime under the current culture.
            Return Convert.ToDateTime(value).ToString(format, CultureInfo.CreateSpecificCulture("en-GB"))
        End Function

        ''' <summary>Appends the message and the exception to the log file that the setting "LogFile" names.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal userCode As String, ByVal pageName As String)
            Dim path As String = HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile"))
            ' CreateDirectory does nothing when the folder already exists, so it can run before
            ' every append.
            Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            File.AppendAllText(path, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & userCode & " " & pageName & Environment.NewLine & ex.ToString() & Environment.NewLine)
        End Sub

        Public Sub RunScript(ByVal page As Page, ByVal script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag = True Then
                ' Wrapping in the jQuery ready handler delays the script until the DOM has loaded.
                script = "$(document).ready(function() {   " & script & "});"
            End If
            ' A fresh GUID key makes each registration distinct, so several scripts in one request
            ' are all emitted and none is dropped as a duplicate; True lets the ScriptManager add
            ' the script tags.
            ScriptManager.RegisterClientScriptBlock(page, page.GetType, Guid.NewGuid().ToString(), script, True)
        End Sub
    End Class
End Namespace
