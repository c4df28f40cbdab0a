' Starts the site with start.sh on a fresh database and talks to it over HTTP, as a browser does.
Public Class SiteFixture
    Implements IDisposable

    ''' <summary>
    ''' Passed to start.sh as PORT, and reused in Url, so both name the same port.
    ''' </summary>
    Private Const Port As String = "8090"
    Public Const Url As String = "http://127.0.0.1:" & Port & "/OP/Employeesearch.aspx"
    Public ReadOnly Client As New HttpClient()
    Private ReadOnly site As Process

    Public Sub New()
        ' Climbs four folders from the test output folder to the folder holding src and start.sh.
        Dim root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
        ' Removing the database file before launch makes each run start from the same fresh data.
        File.Delete(Path.Combine(root, "src", "App_Data", "employees.db"))
        Dim info As New ProcessStartInfo(Path.Combine(root, "start.sh"))
        info.Environment("PORT") = Port
        site = Process.Start(info)
        Client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/130.0 Safari/537.36")
        ' Polls once a second for up to three minutes. A refused connection surfaces through
        ' Result as an AggregateException and is swallowed, and any status other than OK keeps the
        ' loop going.
        Dim deadline As Date = Date.Now.AddMinutes(3)
        Do
            Try
                If Client.GetAsync(Url).Result.StatusCode = HttpStatusCode.OK Then Return
            Catch ex As AggregateException
            End Try
            If site.HasExited OrElse Date.Now > deadline Then
                ' Kill(True) ends the whole process tree, including whatever start.sh launched,
                ' not just the script.
                site.Kill(True)
                Throw New Exception("The site did not start")
            End If
            Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        site.Kill(True)
    End Sub
End Class

''' <summary>
''' xUnit builds one SiteFixture for all tests of this class and disposes it after the last, so the
''' site starts once.
''' </summary>
Public Class EmployeeSearchTests
    Implements IClassFixture(Of SiteFixture)

    Private ReadOnly client As HttpClient

    Public Sub New(ByVal fixture As SiteFixture)
        client = fixture.Client
    End Sub

    ' Posts the page back as its form would, with the hidden fields of a fresh GET.
    Private Function PostBack(ByVal fields As Dictionary(Of String, String), Optional ByVal async As Boolean = False) As HttpResponseMessage
        ' Each postback starts from a fresh GET, so view state and event validation come from the
        ' server rather than being made up.
        Dim page As String = client.GetStringAsync(SiteFixture.Url).Result
        For Each name As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' Attribute values arrive HTML-encoded, so they are decoded before being posted back.
            fields(name) = WebUtility.HtmlDecode(Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value)
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, SiteFixture.Url)
        ' These three settings make the request a partial postback of UpdatePanel1 triggered by
        ' btnsearch, and the answer comes back in delta format rather than as a full page.
        If async Then
            request.Headers.Add("X-MicrosoftAjax", "Delta=true")
            fields("ScriptManager1") = "UpdatePanel1|btnsearch"
            fields("__ASYNCPOST") = "true"
        End If
        request.Content = New FormUrlEncodedContent(fields)
        Return client.SendAsync(request).Result
    End Function

    ' Presses Search with these texts in the boxes.
    Private Function PostSearch(ByVal code As String, ByVal name As String, Optional ByVal async As Boolean = False) As HttpResponseMessage
        ' The posted btnsearch value must equal the button's text for the server to raise its
        ' Click.
        Return PostBack(New Dictionary(Of String, String) From {
            {"txtempcode", code}, {"txtempname", name}, {"btnsearch", "Search Advance [Alt+R]"}}, async)
    End Function

    Private Function Search(ByVal code As String, ByVal name As String, Optional ByVal async As Boolean = False) As String
        Dim response As HttpResponseMessage = PostSearch(code, name, async)
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ' The grid's rows, each as its cells' trimmed texts.
    Private Shared Function GridRows(ByVal html As String) As List(Of String())
        ' Singleline lets the pattern span lines, and the lazy match stops at the first closing
        ' table tag. Only rows written as a bare <tr> are taken.
        Dim grid As Match = Regex.Match(html, "<table[^>]*id=""grdemployee"".*?</table>", RegexOptions.Singleline)
        Assert.True(grid.Success, "no grid")
        Return (From row As Match In Regex.Matches(grid.Value, "<tr>(.*?)</tr>", RegexOptions.Singleline)
                Select (From cell As Match In Regex.Matches(row.Groups(1).Value, "<t[hd][^>]*>(.*?)</t[hd]>", RegexOptions.Singleline)
                        Select cell.Groups(1).Value.Trim()).ToArray()).ToList()
    End Function

    <Fact>
    Public Sub PageOpensWithItsForm()
        Dim html As String = client.GetStringAsync(SiteFixture.Url).Result
        Assert.Contains("<title>Employee Search</title>", html)
        Assert.Matches("<label for=""txtempcode"">Employee Code</label>\s*</td>\s*<td>\s*<input type=""text"" name=""txtempcode""", html)
        Assert.Matches("<label for=""txtempname"">Employee Name</label>\s*</td>\s*<td>\s*<input type=""text"" name=""txtempname""", html)
        Assert.Matches("<input type=""submit"" name=""btnsearch"" value=""Search Advance \[Alt\+R\]""", html)
        Assert.Matches("<button [^>]*id=""btnclear""[^>]*>\s*Clear \[ALT\+C\]</button>", html)
    End Sub

    <Fact>
    Public Sub SearchByPartOfNameListsMatchingEmployees()
        Dim rows As List(Of String()) = GridRows(Search("", "kumar"))
        Assert.Equal({"Sl#", "Employee #", "Employee Name", "Date of Join", "Designation", "Department", "Company"}, rows(0))
        Assert.Equal({"1", "E1001", "Arun Kumar", "01/04/2015", "Accountant", "Finance", "Northwind Traders"}, rows(1))
        Assert.Equal({"2", "E1003", "Vijay Kumar Rao", "06/01/2020", "Executive", "Operations", "Contoso Services"}, rows(2))
        Assert.Equal(3, rows.Count)
    End Sub

    <Fact>
    Public Sub SearchByCodeThatMatchesNobodyShowsHeaderAlone()
        ' No alias contains E9, yet the grid still renders its header row.
        Dim rows As List(Of String()) = GridRows(Search("E9", ""))
        Assert.Single(rows)
        Assert.Equal("Employee #", rows(0)(1))
    End Sub

    <Fact>
    Public Sub AsyncSearchByCodeReturnsThePanelsNewGrid()
        Dim delta As String = Search("E2", "", True)
        ' A delta response begins with a length, so leading digits are stripped before checking
        ' the panel marker.
        Assert.StartsWith("|updatePanel|UpdatePanel1|", Regex.Replace(delta, "^\d+", ""))
        Dim rows As List(Of String()) = GridRows(delta)
        ' Skip(1) drops the header, leaving the employee # cell of each data row.
        Assert.Equal({"E2001", "E2002"}, rows.Skip(1).Select(Function(r) r(1)))
    End Sub

    <Fact>
    Public Sub ClearEmptiesBothBoxesAndTheGrid()
        ' Naming btnclear in __EVENTTARGET raises its ServerClick; the filled boxes show that the
        ' clear really empties them.
        Dim response As HttpResponseMessage = PostBack(New Dictionary(Of String, String) From {
            {"txtempcode", "E1"}, {"txtempname", "kumar"}, {"__EVENTTARGET", "btnclear"}})
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.Matches("<input type=""text"" name=""txtempcode"" id=""txtempcode""", html)
        Assert.Matches("<input type=""text"" name=""txtempname"" id=""txtempname""", html)
        Assert.DoesNotContain("grdemployee", html)
    End Sub

    <Fact>
    Public Sub MarkupInABoxIsRefused()
        ' A tag in a box trips ASP.NET request validation, which answers 500 before any click
        ' handler runs.
        Dim response As HttpResponseMessage = PostSearch("", "<b>")
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("potentially dangerous Request.Form value", response.Content.ReadAsStringAsync().Result)
    End Sub
End Class
