Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' The page's jobs, run as a user runs them, against the site that start.sh serves.
Public Class PageTests
    Implements IDisposable

    ''' <summary>
    ''' Tests append the report number here: RepNo 1 serves the cleaning request form with its
    ''' department grid, and RepNo 2 serves the cleaning analysis form.
    ''' </summary>
    Private Const PageUrl As String = "http://127.0.0.1:8080/HK/DepartmentCleaningRequestStatus.aspx?RepNo="
    ''' <summary>
    ''' A close button must emit exactly this script, and CloseButtonsCloseTheDialog looks for it
    ''' inside the async postback response.
    ''' </summary>
    Private Const CloseScript As String = "window.parent.$('#CallingPageDiv').dialog('close');"
    ''' <summary>
    ''' Redirects are not followed, so the 302 from a Preview button reaches RedirectOf, which can
    ''' then read its Location instead of loading ReportView.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})

    ' Mono reads web.config of the web root only for a hosted application: the test domain is marked as one,
    ' so that DatasetFill, called here, reads its connection strings as it does in the site.
    Shared Sub New()
        ' The path climbs four directories from the test binaries' folder to web/, the folder
        ' whose web.config holds the connection strings.
        AppDomain.CurrentDomain.SetData(".appPath", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../web/")))
        AppDomain.CurrentDomain.SetData(".appVPath", "/")
        AppDomain.CurrentDomain.SetData(".:!MonoAspNetHostedApp!:.", "yes")
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these four departments are seeded before every
    ''' test. ON CONFLICT DO NOTHING lets rows left by an aborted run stay without failing the
    ''' insert. ZT2 is the inactive one the form must hide, and ZT&amp; checks that an ampersand
    ''' survives the redirect.
    ''' </summary>
    Public Sub New()
        Db("INSERT INTO DEPARTMENT VALUES ('ZT1', 'Test Laundry', 'Y'), ('ZT2', 'Test Closed Wing', 'N'), ('ZT3', 'Test Kitchen', 'Y'), ('ZT&', 'Test Food & Beverage', 'Y') ON CONFLICT DO NOTHING")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The underscore in LIKE matches exactly one character, so this removes all four seeded
        ' codes, including ZT&.
        Db("DELETE FROM DEPARTMENT WHERE DP_CODE LIKE 'ZT_'")
    End Sub

    ''' <summary>
    ''' This reads the same DbConnection string as the site, so the seeded rows are in the database
    ''' the served page reads.
    ''' </summary>
    Private Shared Sub Db(ByVal Sql As String)
        Using Conn As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("DbConnection").ConnectionString),
              Cmd As New NpgsqlCommand(Sql, Conn)
            Conn.Open()
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function GetPage(ByVal RepNo As String) As String
        Dim Response = Client.GetAsync(PageUrl & RepNo).Result
        ' Checking for 200 first makes a server error fail here rather than in a later content
        ' assertion.
        Assert.Equal(HttpStatusCode.OK, Response.StatusCode)
        Return Response.Content.ReadAsStringAsync().Result
    End Function

    ' Posts the form of a GET back with the given fields; with a panel, as the UpdatePanel's async postback.
    Private Function PostBack(ByVal RepNo As String, ByVal Form As String, ByVal Fields As Dictionary(Of String, String),
                              Optional ByVal AsyncPanel As String = Nothing) As HttpResponseMessage
        ' The hidden state fields are copied from the GET so the page accepts the postback. They
        ' are written into the caller's dictionary, and a field the regex cannot find becomes an
        ' empty string.
        For Each Name In {"__VIEWSTATE", "__EVENTVALIDATION"}
            Fields(Name) = Regex.Match(Form, "id=""" & Name & """ value=""([^""]*)""").Groups(1).Value
        Next
        Dim Request As New HttpRequestMessage(HttpMethod.Post, PageUrl & RepNo)
        ' Setting ScriptManager1 to "panel|button" and sending the header makes the server answer
        ' with a partial-update delta, not a full page.
        If AsyncPanel IsNot Nothing Then
            Fields("ScriptManager1") = AsyncPanel
            Fields("__ASYNCPOST") = "true"
            Request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        End If
        Request.Content = New FormUrlEncodedContent(Fields)
        Return Client.SendAsync(Request).Result
    End Function

    Private Shared Function RedirectOf(ByVal Response As HttpResponseMessage) As String
        ' The response must be a 302. The "+" signs are turned into spaces before unescaping, so
        ' the query compares as plain text, for example "Departmant=House Keeping".
        Assert.Equal(HttpStatusCode.Found, Response.StatusCode)
        Return Uri.UnescapeDataString(Response.Headers.Location.OriginalString.Replace("+", " "))
    End Function

    Private Shared Function CheckBoxName(ByVal Form As String, ByVal Code As String) As String
        ' The code is placed into the pattern as written. Because the page writes ZT& as "ZT&amp;"
        ' in the value attribute, callers pass the escaped form.
        Return Regex.Match(Form, "name=""([^""]+)""[^>]*value=""" & Code & """").Groups(1).Value
    End Function

    Private Shared Function Day(ByVal Months As Integer) As String
        ' Day(-1) gives the date one month before today and Day(0) gives today, both as
        ' dd/MM/yyyy. These match the forms' default From and To dates.
        Return DateTime.Today.AddMonths(Months).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub RequestFormListsActiveDepartmentsWithDefaultDates()
        Dim Form = GetPage("1")
        Assert.Contains("Test Laundry", Form)
        Assert.Contains("Test Kitchen", Form)
        Assert.DoesNotContain("Test Closed Wing", Form)
        Assert.Matches("value=""" & Day(-1) & """ name=""txtFromDate""", Form)
        Assert.Matches("value=""" & Day(0) & """ name=""txtToDate""", Form)
        Assert.DoesNotContain("txtClAnalysisFrms", Form)
    End Sub

    <Fact>
    Public Sub RequestPreviewRedirectsWithCheckedDepartments()
        Dim Form = GetPage("1")
        Dim Fields As New Dictionary(Of String, String) From {
            {CheckBoxName(Form, "ZT1"), "on"}, {CheckBoxName(Form, "ZT3"), "on"},
            {"txtFromDate", "01/11/2026"}, {"txtToDate", "15/12/2026"}, {"chkRooms", "on"}, {"btnReport", "Preview"}}
        ' The checked ZT1 and ZT3 boxes become the Filter value " AND A.DP_CODE in('ZT1','ZT3')".
        ' chkRooms adds Rom=Rom.
        Assert.EndsWith("ReportView.aspx?fdate=01/11/2026&Tdate=15/12/2026&Filter= AND A.DP_CODE in('ZT1','ZT3')&FrmPage=1&Employee=&Departmant=House Keeping&Loca=&Rom=Rom",
                        RedirectOf(PostBack("1", Form, Fields)))

        ' A From date that is a single space comes back empty, just like the empty To date. With
        ' no boxes checked, Filter and Rom are empty too.
        Fields = New Dictionary(Of String, String) From {{"txtFromDate", " "}, {"txtToDate", ""}, {"btnReport", "Preview"}}
        Assert.EndsWith("ReportView.aspx?fdate=&Tdate=&Filter=&FrmPage=1&Employee=&Departmant=House Keeping&Loca=&Rom=",
                        RedirectOf(PostBack("1", Form, Fields)))

        ' A code with "&" reaches ReportView whole, as one parameter.
        Fields = New Dictionary(Of String, String) From {{CheckBoxName(Form, "ZT&amp;"), "on"}, {"btnReport", "Preview"}}
        ' The raw Location is parsed as a query string. If the "&" were not encoded, Filter would
        ' be cut off at "ZT".
        Dim Location = PostBack("1", Form, Fields).Headers.Location.OriginalString
        Assert.Equal(" AND A.DP_CODE in('ZT&')", Web.HttpUtility.ParseQueryString(Location.Substring(Location.IndexOf("?"c) + 1))("Filter"))
    End Sub

    <Fact>
    Public Sub AnalysisFormShowsItsOwnPanel()
        Dim Form = GetPage("2")
        Assert.Matches("value=""" & Day(-1) & """ name=""txtClAnalysisFrms""", Form)
        Assert.Contains("btnPreviewClAnalysis", Form)
        Assert.DoesNotContain("GrdReportDepartment", Form)
    End Sub

    <Fact>
    Public Sub AnalysisPreviewRedirectsWithStatusesAndEmployee()
        Dim Form = GetPage("2")
        Dim Fields As New Dictionary(Of String, String) From {
            {"ChkClReq", "on"}, {"ChkClCleand", "on"}, {"chkClAnalysisLoc", "on"}, {"txtEmp", "Anna"}, {"hidEmpCode", "E042"},
            {"txtClAnalysisFrms", "01/11/2026"}, {"txtClAnalysisTo", "15/12/2026"}, {"btnPreviewClAnalysis", "Preview"}}
        ' The checked statuses become IN('R','C'), the location box sets Loca=loc, and Emplo takes
        ' the hidden code rather than the typed name.
        Assert.EndsWith("ReportView.aspx?fdate=01/11/2026&Tdate=15/12/2026&Filter=AND A.CL_STATUS IN('R','C')&FrmPage=2&Employee=&Departmant=House Keeping&Loca=loc&Rom=&Emplo=E042",
                        RedirectOf(PostBack("2", Form, Fields)))

        Fields = New Dictionary(Of String, String) From {
            {"ChkClOnCl", "on"}, {"ChkClNotRe", "on"}, {"txtEmp", ""}, {"hidEmpCode", "E042"}, {"btnPreviewClAnalysis", "Preview"}}
        ' When the name box is empty, Emplo is empty even though hidEmpCode still holds a code.
        Assert.EndsWith("&Filter=AND A.CL_STATUS IN('O','N')&FrmPage=2&Employee=&Departmant=House Keeping&Loca=&Rom=&Emplo=",
                        RedirectOf(PostBack("2", Form, Fields)))
    End Sub

    <Theory>
    <InlineData("1", "UpdatePanel1|btnClose", "btnClose")>
    <InlineData("2", "UpdatePanel2|BtnCloseStatu", "BtnCloseStatu")>
    Public Sub CloseButtonsCloseTheDialog(ByVal RepNo As String, ByVal AsyncPanel As String, ByVal Button As String)
        ' Each form has its own UpdatePanel and close button, and each InlineData row pairs them.
        Dim Response = PostBack(RepNo, GetPage(RepNo), New Dictionary(Of String, String) From {{Button, "Close"}}, AsyncPanel)
        Assert.Equal(HttpStatusCode.OK, Response.StatusCode)
        ' In the delta, a script registered without tags appears as a ScriptContentNoTags entry of
        ' the startup block.
        Assert.Contains("scriptStartupBlock|ScriptContentNoTags|" & CloseScript, Response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub DatasetFillReadsEitherConnectionAndReturnsErrors()
        ' The page is created outside any request, so DatasetFill depends on the hosted-app
        ' settings from the shared constructor to find its connection strings.
        Dim Page As New HK_DepartmentCleaningRequestStatus
        Dim Retstat As String = "unset"

        ' Whitespace-only SQL returns a dataset with no tables and still clears Retstat to "".
        Assert.Empty(Page.DatasetFill("T", "  ", Retstat).Tables)
        Assert.Equal("", Retstat)

        ' "PAY" switches to the payroll connection, and current_database() names which database
        ' actually answered.
        Assert.Equal("housekeeping", Page.DatasetFill("T", "SELECT current_database()", Retstat).Tables("T").Rows(0)(0))
        Assert.Equal("payroll", Page.DatasetFill("T", "SELECT current_database()", Retstat, "PAY").Tables("T").Rows(0)(0))
        Assert.Equal("", Retstat)

        ' A failing query yields no tables, and the database's error text is passed back in
        ' Retstat.
        Assert.Empty(Page.DatasetFill("T", "SELECT * FROM NO_SUCH_TABLE", Retstat).Tables)
        Assert.Contains("relation ""no_such_table"" does not exist", Retstat)
    End Sub

    ' In Chromium: the date boxes refuse letters, and each ChkAll box checks the FullCheck boxes beside it.
    <Fact>
    Public Sub BrowserScriptsFilterDatesAndCheckAll()
        ' On load, the probe sends the keypresses 7, / and a to txtFromDate and records whether
        ' each was prevented. It then clicks the first ChkAll box, appends each FullCheck state,
        ' and replaces the body with the result.
        Dim Probe = "<script>window.onload = function () {" &
            "var key = function (c) { var e = new KeyboardEvent('keypress', {charCode: c.charCodeAt(0), keyCode: c.charCodeAt(0), cancelable: true});" &
            " document.getElementById('txtFromDate').dispatchEvent(e); return e.defaultPrevented ? 'refused' : 'taken'; };" &
            "var out = key('7') + ' ' + key('/') + ' ' + key('a'); document.querySelector('.ChkAll').click();" &
            "var boxes = document.querySelectorAll('.FullCheck'); for (var i = 0; i < boxes.length; i++) out += ' ' + boxes[i].checked;" &
            "document.body.innerHTML = '<pre id=probe>' + out + '</pre>'; };</script>"
        Dim File = Path.Combine(Path.GetTempPath(), "hk-page-probe.html")
        ' The base element lets relative script URLs resolve against the served site, even though
        ' the page is opened from a temporary file.
        IO.File.WriteAllText(File, GetPage("1").Replace("<head>", "<head><base href=""" & PageUrl & """ />").Replace("</body>", Probe & "</body>"))
        ' --dump-dom prints the DOM after load to standard output, and a separate profile folder
        ' keeps the run apart from any other Chromium profile.
        Dim Chromium = Process.Start(New ProcessStartInfo("chromium", "--headless --no-sandbox --disable-gpu --no-first-run --disable-background-networking " &
            "--disable-component-update --disable-sync --user-data-dir=" & Path.Combine(Path.GetTempPath(), "hk-chromium") & " --dump-dom file://" & File) With {
            .RedirectStandardOutput = True, .UseShellExecute = False})
        Dim Dom = Chromium.StandardOutput.ReadToEnd()
        Chromium.WaitForExit()
        ' The digit and the slash must be taken, the letter refused, and at least two FullCheck
        ' boxes must be checked.
        Assert.Matches("<pre id=""probe"">taken taken refused( true){2,}</pre>", Dom)
    End Sub

End Class
