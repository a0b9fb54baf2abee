Imports System.Configuration
Imports System.IO
Imports System.Web

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>
    ''' The functions that the pages share: the error log and the session check.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>The session key that holds the signed-in user.</summary>
        Public Const SessionUserKey As String = "UserID"

        ''' <summary>
        ''' Appends the time, the message, the exception and the two strings to the log file that
        ''' the "LogFile" setting names ("~/" paths are within the site).
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal detail1 As String, ByVal detail2 As String)
            Dim logFile As String = ConfigurationManager.AppSettings("LogFile")
            If logFile.StartsWith("~/") Then
                logFile = System.Web.Hosting.HostingEnvironment.MapPath(logFile)
            End If
            File.AppendAllText(logFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine &
                               Convert.ToString(ex) & Environment.NewLine & detail1 & " " & detail2 & Environment.NewLine)
        End Sub

        ''' <summary>
        ''' The session-expiry check: when the session holds no signed-in user, the visitor is sent
        ''' to the sign-in address (the "SignInUrl" setting) with the way back, and the request ends
        ''' there.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session(SessionUserKey) Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub
    End Class
End Namespace
