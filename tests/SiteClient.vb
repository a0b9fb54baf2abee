Imports System.Configuration
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' A browser's requests to the site that ./start serves: one session cookie, redirects not
''' followed, and postbacks that carry the last page's view state and event validation.
''' </summary>
Public Class SiteClient
    Public Const PagePath As String = "/EMR/RadiologyResultView.aspx"
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New CookieContainer}) With {
        .BaseAddress = New Uri(ConfigurationManager.AppSettings("SiteUrl"))}
    Private lastBody As String = ""

    Public Sub New(ByVal signIn As Boolean)
        If signIn Then
            Send(HttpMethod.Post, "/SignIn.ashx?ReturnUrl=%2f", New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", "tester"}}))
        End If
    End Sub

    Public Function Send(ByVal method As HttpMethod, ByVal path As String, Optional ByVal content As HttpContent = Nothing) As HttpResponseMessage
        Dim request As New HttpRequestMessage(method, path) With {.Content = content}
        If path = PagePath AndAlso method = HttpMethod.Post Then
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        Dim response As HttpResponseMessage = client.SendAsync(request).Result
        lastBody = response.Content.ReadAsStringAsync().Result
        Return response
    End Function

    Public Function GetPage(ByVal path As String) As String
        Send(HttpMethod.Get, path)
        Return lastBody
    End Function

    ''' <summary>
    ''' The asynchronous postback of the UpdatePanel that the browser sends for eventTarget, with
    ''' the search fields as given and the hidden fields of the last page or postback answer.
    ''' </summary>
    Public Function AsyncPostBack(ByVal eventTarget As String, ByVal eventArgument As String, ByVal fields As Dictionary(Of String, String)) As String
        Dim form As New Dictionary(Of String, String)(fields) From {
            {"ScriptManager1", "updPanel1|" & eventTarget}, {"__EVENTTARGET", eventTarget}, {"__EVENTARGUMENT", eventArgument},
            {"__VIEWSTATE", HiddenField("__VIEWSTATE")}, {"__EVENTVALIDATION", HiddenField("__EVENTVALIDATION")}, {"__ASYNCPOST", "true"}}
        ' FormUrlEncodedContent refuses a view state this long, so the form is encoded here.
        Dim body As String = String.Join("&", form.Select(Function(field) WebUtility.UrlEncode(field.Key) & "=" & WebUtility.UrlEncode(field.Value)))
        Send(HttpMethod.Post, PagePath, New StringContent(body, Text.Encoding.UTF8, "application/x-www-form-urlencoded"))
        Return lastBody
    End Function

    ''' <summary>The search fields as the browser posts them, the lists by their values.</summary>
    Public Shared Function SearchFields(Optional ByVal patientNo As String = "", Optional ByVal gender As String = "", Optional ByVal status As String = "") As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {
            {"txtPatientID", patientNo}, {"txtPatientName", ""}, {"txtMobileNo", ""}, {"ddnGender", gender},
            {"txtNationality", ""}, {"txtDoctor", ""}, {"ddnStatus", status}}
    End Function

    ''' <summary>Calls the page method CallPacsLink with the JSON body given; returns the answer.</summary>
    Public Function CallPacsLink(ByVal json As String) As String
        Send(HttpMethod.Post, PagePath & "/CallPacsLink", New StringContent(json, Text.Encoding.UTF8, "application/json"))
        Return lastBody
    End Function

    Private Function HiddenField(ByVal name As String) As String
        Dim found As Match = Regex.Match(lastBody, "id=""" & name & """ value=""([^""]*)""|\|hiddenField\|" & name & "\|([^|]*)\|")
        Return found.Groups(1).Value & found.Groups(2).Value
    End Function
End Class
