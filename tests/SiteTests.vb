Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports Xunit

''' <summary>
''' The page's jobs, against the site that ./start serves on this machine with its sample data.
''' </summary>
Public Class SiteTests

    <Fact>
    Public Sub WithoutSignInThePageSendsToSignInAndBackAfterIt()
        Dim browser As New SiteClient(signIn:=False)
        ' Without a signed-in user, CheckSession answers 302 with the sign-in address, whose
        ' ReturnUrl carries this raw URL with its query string.
        Dim response As HttpResponseMessage = browser.Send(HttpMethod.Get, SiteClient.PagePath & "?PT_NO=0000000101")
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Dim signIn As String = response.Headers.Location.OriginalString
        Assert.StartsWith("/SignIn.ashx?ReturnUrl=", signIn)
        Assert.DoesNotContain("RAD-1001", response.Content.ReadAsStringAsync().Result)

        Assert.Contains("UserName", browser.GetPage(signIn))
        ' Posting to the same address keeps ReturnUrl in the query, so the handler stores the user
        ' and redirects to the page URL exactly as it was first requested.
        response = browser.Send(HttpMethod.Post, signIn, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserName", "tester"}}))
        Assert.Equal(SiteClient.PagePath & "?PT_NO=0000000101", response.Headers.Location.OriginalString)
        Assert.Contains("RAD-1001", browser.GetPage(response.Headers.Location.OriginalString))
    End Sub

    <Fact>
    Public Sub SignedInThePageOpensWithItsSearchBlock()
        Dim page As String = New SiteClient(signIn:=True).GetPage(SiteClient.PagePath)
        Assert.Contains("<div id=""AppSearch""", page)
        Assert.Contains("id=""btnSearch""", page)
        Assert.Contains("id=""btnClear""", page)
        Assert.Contains("function ShowError(title, message)", page)
        Assert.EndsWith("</html>" & vbCrLf, page)
    End Sub

    <Fact>
    Public Sub OpenedForOnePatientListsThatPatientsOrders()
        Dim page As String = New SiteClient(signIn:=True).GetPage(SiteClient.PagePath & "?PT_NO=0000000101")
        Assert.Contains("RAD-1001", page)
        Assert.Contains("RAD-1002", page)
        Assert.DoesNotContain("RAD-1003", page)
        ' When opened with PT_NO, the page fills the name by script, hides the close button and
        ' disables the patient-number field.
        Assert.Contains("$('#txtPatientName').val('Ahmed Ali');", page)
        Assert.Contains("$('#DivRightCloseButton').hide();$('#txtPatientID').attr('disabled','disabled');", page)
    End Sub

    <Fact>
    Public Sub OpenedFromTheAbnormalResultsReportShowsTheCloseButton()
        Dim page As String = New SiteClient(signIn:=True).GetPage(SiteClient.PagePath & "?From=RPT&Type=ABNORMAL")
        Assert.Contains("$('#DivRightCloseButton').show();", page)
        ' Splitting yields one more piece than there are occurrences, so this checks that the From
        ' value appears in exactly three script comparisons.
        Assert.Equal(3, page.Split({"'RPT' == 'RPT'"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub SearchConvertsThePatientNumberAndListsTheMatchingOrders()
        Dim browser As New SiteClient(signIn:=True)
        browser.GetPage(SiteClient.PagePath)
        ' The typed 101 comes back padded to ten digits by script, and the lists are posted by
        ' value. RAD-1002 has the same patient, so it is the status filter that drops it.
        Dim answer As String = browser.AsyncPostBack("btnSearch", "", SiteClient.SearchFields(patientNo:="101", gender:="M", status:="FR"))
        Assert.Contains("$('#txtPatientID').val('0000000101');", answer)
        Assert.Contains("RAD-1001", answer)
        Assert.DoesNotContain("RAD-1002", answer)
        Assert.Contains("$('#txtPatientName').val('Ahmed Ali');", answer)
    End Sub

    <Fact>
    Public Sub SearchWithNoMatchOrNoFieldListsNothing()
        Dim browser As New SiteClient(signIn:=True)
        browser.GetPage(SiteClient.PagePath)
        Dim answer As String = browser.AsyncPostBack("btnSearch", "", SiteClient.SearchFields(patientNo:="101", gender:="F"))
        ' A search that matches nothing shows the info message, clicks the clear button by script
        ' and renders no hdnOrdno.
        Assert.Contains("ShowError('Info', 'No Results Found');", answer)
        Assert.Contains("$('#btnClear').click();", answer)
        Assert.DoesNotContain("hdnOrdno", answer)

        ' With every field empty, the panel is still answered but lists no orders, rather than all
        ' of them.
        answer = browser.AsyncPostBack("btnSearch", "", SiteClient.SearchFields())
        Assert.Contains("|updatePanel|updPanel1|", answer)
        Assert.DoesNotContain("hdnOrdno", answer)
    End Sub

    <Fact>
    Public Sub PagerShowsThe101stOrderOnPage2AndGoesBack()
        Dim browser As New SiteClient(signIn:=True)
        browser.GetPage(SiteClient.PagePath)
        Assert.Contains("RAD-2150", browser.AsyncPostBack("btnSearch", "", SiteClient.SearchFields(patientNo:="104")))
        ' The answer's script put the converted number in the field, which the browser posts since.
        Dim page2 As String = browser.AsyncPostBack("GridView1", "Page$2", SiteClient.SearchFields(patientNo:="0000000104"))
        ' Page 2 starts after 100 rows, so it holds RAD-2050 but not RAD-2051.
        Assert.Contains("RAD-2050", page2)
        Assert.DoesNotContain("RAD-2051", page2)
        Assert.Contains("RAD-2150", browser.AsyncPostBack("GridView1", "Page$1", SiteClient.SearchFields(patientNo:="0000000104")))
    End Sub

    ''' <summary>
    ''' Asks the page method for order RAD-1001 of patient 0000000101 with the site's settings row
    ''' changed by settingsSql, which is put back after.
    ''' </summary>
    Private Shared Function PacsLink(ByVal browser As SiteClient, ByVal settingsSql As String) As String
        Dim database As String = ConfigurationManager.AppSettings("SiteDatabase")
        ' The row is copied aside before settingsSql runs, and Finally restores it even if the
        ' call throws, so later tests see the shipped settings.
        TestDatabase.Run(database, "CREATE TABLE SHIPPED_SETTINGS AS SELECT * FROM HOSPITAL_SETTINGS;" & settingsSql)
        Try
            ' The order number is sent padded with spaces, and the expected links carry it without
            ' them.
            Return browser.CallPacsLink("{""paramData"":{""ptno"":""0000000101"",""orderno"":"" RAD-1001 ""}}")
        Finally
            TestDatabase.Run(database, "DELETE FROM HOSPITAL_SETTINGS; INSERT INTO HOSPITAL_SETTINGS SELECT * FROM SHIPPED_SETTINGS; DROP TABLE SHIPPED_SETTINGS;")
        End Try
    End Function

    <Fact>
    Public Sub PageMethodAnswersTheViewersAddressBySettingsToASignedInUserOnly()
        Dim browser As New SiteClient(signIn:=True)
        ' The shipped format gives the patient number without leading zeros plus the order number.
        ' Format-4 instead builds the link from the patient number, user name and password.
        Assert.Equal("{""d"":""http://127.0.0.1:8080/pacs/viewer?patientid=101&accessionno=RAD-1001""}", PacsLink(browser, ""))
        Assert.Equal("{""d"":""http://pacs.test/viewer?PatientID=101&Username=reader&Password=secret""}",
                     PacsLink(browser, "UPDATE HOSPITAL_SETTINGS SET PACS_LINK = 'http://pacs.test/viewer?', PACS_LINK_FORMAT = 'Format-4', PACS_USERNAME = 'reader', PACS_PASSWORD = 'secret';"))
        ' An empty answer comes both from turning the button off and from a caller with no
        ' signed-in user.
        Assert.Equal("{""d"":""""}", PacsLink(browser, "UPDATE HOSPITAL_SETTINGS SET ENABLE_PACS_BUTTON = 0;"))
        Assert.Equal("{""d"":""""}", PacsLink(New SiteClient(signIn:=False), ""))
    End Sub

    <Fact>
    Public Sub PageMethodWithoutAPatientNumberAnswersNothingAndLogsTheFailure()
        Dim logFile As String = ConfigurationManager.AppSettings("SiteLogFile")
        ' Only bytes past the log's earlier length are read, so older entries cannot satisfy the
        ' checks. FileShare.ReadWrite allows reading while the site may still hold the file open.
        Dim logged As Long = If(File.Exists(logFile), New FileInfo(logFile).Length, 0)
        Assert.Equal("{""d"":""""}", New SiteClient(signIn:=True).CallPacsLink("{""paramData"":{""orderno"":""RAD-1001""}}"))
        Using log As New FileStream(logFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            log.Seek(logged, SeekOrigin.Begin)
            Dim added As String = New StreamReader(log).ReadToEnd()
            Assert.Contains("Method : CallPacsLink", added)
            Assert.Contains("KeyNotFoundException", added)
        End Using
    End Sub
End Class
