Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports MySqlConnector
Imports Xunit

' Uses the page that `bash run.sh test` serves, as a browser does: cookies, redirects, the form's fields.
Public Class PageTests
    ''' <summary>
    ''' Read from the environment, so each fact needs the served page's address set before it runs.
    ''' </summary>
    Private Shared ReadOnly BaseUrl As String = Environment.GetEnvironmentVariable("PAGE_URL")
    Private Const PagePath As String = "/Indent/DepartmentIssueMarking.aspx"

    ' Issues of three outlets: TCD (OutletCode), TPB (PHCode) and TIO (IndentOutletCode).
    Public Sub New()
        ' xUnit builds a new instance for each fact, so this reset runs before every test; it
        ' first deletes every outlet and issue whose code starts with T, so repeated runs never
        ' collide on keys. The doubled quote stores T'Q3, and the last TCD row, with no date,
        ' clinic, kit or receiver, is the one the T\6 search must find.
        Execute("DELETE FROM DEPTISSUEMAST WHERE IM_OUC_CODE LIKE 'T%'; DELETE FROM outlet WHERE ouc_code LIKE 'T%';" &
            " INSERT INTO outlet VALUES ('TW1', 'Test Ward North'), ('TW2', 'Test Ward South');" &
            " INSERT INTO DEPTISSUEMAST VALUES ('T-CD1', 'TR-1', '2026-12-01', 'Clinic A', 'Kit A', 'TCD', 'TW1', 'Ann')," &
            " ('T-CD2', 'TR-2', '2026-12-02', 'Clinic B', 'Kit B', 'TCD', 'TW2', 'Bob')," &
            " ('T''Q3', 'TR-5', '2026-12-05', 'Clinic E', 'Kit E', 'TCD', 'TW1', 'Eve'), (CONCAT('T', CHAR(92), '6'), 'TR-6', NULL, NULL, NULL, 'TCD', 'TW2', NULL)," &
            " ('T-PB1', 'TR-3', '2026-12-03', 'Clinic C', 'Kit C', 'TPB', 'TW1', 'Cy')," &
            " ('T-IO1', 'TR-4', '2026-12-04', 'Clinic D', NULL, 'TIO', 'TW2', 'Dee')")
    End Sub

    Private Shared Sub Execute(ByVal sql As String)
        ' Writes straight to the database the page reads, so tests can seed rows and rename tables
        ' under the running site.
        Using con As New MySqlConnection("Server=127.0.0.1;Port=3307;Database=mediware;User ID=root;Password=")
            con.Open()
            Call New MySqlCommand(sql, con).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Turning redirects off lets a test see the 302 and its Location itself; the cookie container
    ''' carries the session between requests.
    ''' </summary>
    Private Shared Function NewBrowser(Optional ByVal followRedirects As Boolean = True) As HttpClient
        Dim handler As New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = followRedirects}
        Return New HttpClient(handler) With {.BaseAddress = New Uri(BaseUrl)}
    End Function

    Private Shared Function SignedIn() As HttpClient
        Dim browser As HttpClient = NewBrowser()
        ' Completes only after the sign-in handler has filled the session and the redirect to the
        ' page has been followed, so the returned client's cookie is already signed in as outlet
        ' TCD.
        browser.GetStringAsync("/Login.aspx?User=tester&OutletCode=TCD&PHCode=TPB&IndentOutletCode=TIO&ReturnUrl=" & PagePath).Wait()
        Return browser
    End Function

    ' Posts the list of Module CD back as its script does after a click in UpdatePanel1: an
    ' asynchronous postback through the button, with the hidden search fields set.
    Private Shared Function PostBack(ByVal button As String, ByVal criteria As String, ByVal value As String) As String
        Dim browser As HttpClient = SignedIn()
        Dim page As String = browser.GetStringAsync(PagePath & "?Module=CD").Result
        Dim fields As New Dictionary(Of String, String)
        ' Copies every hidden input, view state included, so the postback is accepted as coming
        ' from this page; values are HTML-decoded because the markup encodes them, and a tag
        ' without a value posts an empty string.
        For Each input As Match In Regex.Matches(page, "<input[^>]*type=""hidden""[^>]*>")
            fields(Regex.Match(input.Value, "name=""([^""]*)""").Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        fields("srchCriterias") = criteria
        fields("srchValues") = value
        ' The panel and button pair, __ASYNCPOST and the X-MicrosoftAjax header make ScriptManager
        ' answer with a pipe-delimited delta of UpdatePanel1 instead of a whole page.
        fields("ScriptManager1") = "UpdatePanel1|" & button
        fields("__ASYNCPOST") = "true"
        ' The button's own name must be posted for its Click to be raised; the close button posts
        ' X, the search button an empty value.
        fields(button) = If(button = "btnInnerClose", "X", "")
        Dim request As New HttpRequestMessage(HttpMethod.Post, PagePath & "?Module=CD") With {.Content = New FormUrlEncodedContent(fields)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return browser.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' IndentBLL's DATE_FORMAT of '%d/%m/%Y' turns the stored 2026-12-01 into 01/12/2026.
    ''' </summary>
    <Fact>
    Public Sub OpenList_ListsTheSessionOutletForEachModule()
        Dim browser As HttpClient = SignedIn()
        Dim cd As String = browser.GetStringAsync(PagePath & "?Module=CD").Result
        Assert.Contains("T-CD1", cd)
        Assert.Contains("T-CD2", cd)
        Assert.Contains("Kit Name", cd)
        Assert.Contains("Kit A", cd)
        Assert.Contains("Test Ward North", cd)
        Assert.Contains("01/12/2026", cd)
        Assert.DoesNotContain("T-PB1", cd)

        ' PB lists the PHCode outlet and has no Kit Name column, so Kit C must not appear even
        ' though the row has it.
        Dim pb As String = browser.GetStringAsync(PagePath & "?Module=PB").Result
        Assert.Contains("T-PB1", pb)
        Assert.DoesNotContain("Kit Name", pb)
        Assert.DoesNotContain("Kit C", pb)
        Assert.DoesNotContain("T-CD1", pb)

        ' Any module other than CD or PB, ST here, lists the IndentOutletCode outlet TIO.
        Dim other As String = browser.GetStringAsync(PagePath & "?Module=ST").Result
        Assert.Contains("T-IO1", other)
        Assert.DoesNotContain("T-CD1", other)
        Assert.DoesNotContain("T-PB1", other)
    End Sub

    <Fact>
    Public Sub NoSignIn_GoesToSignInPageAndComesBack()
        Dim browser As HttpClient = NewBrowser(False)
        Dim answer As HttpResponseMessage = browser.GetAsync(PagePath & "?Module=CD").Result
        Assert.Equal(HttpStatusCode.Found, answer.StatusCode)
        ' The sign-in address is expected to carry the page's encoded path as ReturnUrl.
        Dim signIn As String = answer.Headers.Location.OriginalString
        Assert.StartsWith("/Login.aspx?ReturnUrl=", signIn)

        ' Adding the user to the same query has the sign-in handler redirect to ReturnUrl, which
        ' must decode back to the exact page path.
        answer = browser.GetAsync(signIn & "&User=tester&OutletCode=TCD").Result
        Assert.Equal(PagePath & "?Module=CD", answer.Headers.Location.OriginalString)
        Assert.Contains("T-CD1", browser.GetStringAsync(answer.Headers.Location).Result)
    End Sub

    <Fact>
    Public Sub ListingFails_WritesTheLogAndShowsTheError()
        Dim logFile As String = Environment.GetEnvironmentVariable("LOG_FILE")
        ' Remembering the length lets only text added by this test be checked; a missing file
        ' counts as 0.
        Dim before As Long = If(File.Exists(logFile), New FileInfo(logFile).Length, 0)
        Dim browser As HttpClient = SignedIn()
        ' Renamed after sign-in, so the failure happens inside the page's listing; Finally
        ' restores the table even when an assertion fails, keeping the other tests working.
        Execute("RENAME TABLE DEPTISSUEMAST TO DEPTISSUEMAST_AWAY")
        Try
            Dim page As String = browser.GetStringAsync(PagePath & "?Module=CD").Result
            Assert.Contains("lblSearchFilter", page)
            Assert.Contains("ShowError('Error','Unable to list the issues, please try again ');", page)
        Finally
            Execute("RENAME TABLE DEPTISSUEMAST_AWAY TO DEPTISSUEMAST")
        End Try
        Dim added As String = File.ReadAllText(logFile).Substring(CInt(before))
        Assert.Contains("Method : Search , Exception: Table 'mediware.DEPTISSUEMAST' doesn't exist", added)
    End Sub

    <Fact>
    Public Sub SearchByIssueNo_ListsThatIssueAsTyped()
        Dim answer As String = PostBack("btnSearch", "Issue No", "T-CD1")
        Assert.Contains("TR-1", answer)
        Assert.DoesNotContain("T-CD2", answer)

        ' The quote must be matched as part of the value, giving TR-5 and nothing else.
        answer = PostBack("btnSearch", "Issue No", "T'Q3")
        Assert.Contains("TR-5", answer)
        Assert.DoesNotContain("T-CD1", answer)

        ' Only with the server's NO_BACKSLASH_ESCAPES does the backslash stay in the literal.
        answer = PostBack("btnSearch", "Issue No", "T\6")
        Assert.Contains("TR-6", answer)
        Assert.DoesNotContain("T-CD1", answer)
    End Sub

    <Fact>
    Public Sub SearchByOutlet_MatchesPartOfTheNameInAnyCase()
        ' Mixed case and part of a name still match: T-CD1 and T'Q3 sit in Test Ward North, T-CD2
        ' in Test Ward South.
        Dim answer As String = PostBack("btnSearch", "Outlet", "wArD nOrTh")
        Assert.Contains("T-CD1", answer)
        Assert.Contains("T'Q3", answer)
        Assert.DoesNotContain("T-CD2", answer)
    End Sub

    <Fact>
    Public Sub SearchMistakes_WarnAndKeepTheFullList()
        ' A criterion of Search or an empty value only warns; the unfiltered list, including
        ' T-CD2, is still returned.
        Dim answer As String = PostBack("btnSearch", "Search", "T-CD1")
        Assert.Contains("ShowError('Warning','Please enter valid search criteria and value ');", answer)
        Assert.Contains("T-CD2", answer)

        answer = PostBack("btnSearch", "Issue No", "")
        Assert.Contains("ShowError('Warning','Please enter any search criteria ');", answer)
        Assert.Contains("T-CD2", answer)
    End Sub

    <Fact>
    Public Sub CloseSearch_ClearsTheFieldsAndListsAll()
        ' Closing ignores the posted criterion and value: both fields come back without a value
        ' attribute, the full list returns, and hide() runs in the delta's script.
        Dim answer As String = PostBack("btnInnerClose", "Issue No", "T-CD1")
        Assert.Contains("T-CD2", answer)
        Assert.Contains("id=""srchCriterias"" name=""srchCriterias"" />", answer)
        Assert.Contains("id=""srchValues"" name=""srchValues"" />", answer)
        Assert.Contains("|hide();|", answer)
    End Sub
End Class
