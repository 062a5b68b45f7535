Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Uses the page that ./test serves, at PAGE_URL, over HTTP as a browser does.
''' </summary>
Public Class PageTests

    ''' <summary>
    ''' The tests depend on the PAGE_URL environment variable naming the running page, and every
    ''' request goes to that one address.
    ''' </summary>
    Private Shared ReadOnly PageUrl As String = Environment.GetEnvironmentVariable("PAGE_URL")
    ''' <summary>
    ''' One shared client serves every test, and each call blocks on .Result to stay synchronous.
    ''' </summary>
    Private Shared ReadOnly Client As New HttpClient()

    Private Shared Function HiddenValue(html As String, id As String) As String
        ' The pattern expects the value attribute to follow the id attribute directly. A field
        ' that is not found gives an empty string, because a failed match has an empty group.
        Return Regex.Match(html, "id=""" & id & """ value=""([^""]*)""").Groups(1).Value
    End Function

    ''' <summary>
    ''' Opens the page, then posts the fields back with its view state (changed in one character
    ''' when tamper is set) and event validation, as an asynchronous postback when ajax is set.
    ''' </summary>
    Private Shared Function PostBack(fields As Dictionary(Of String, String), Optional ajax As Boolean = False, Optional tamper As Boolean = False) As HttpResponseMessage
        ' Each postback first does a fresh GET, so the view state and event validation it sends
        ' come from a current render of the page.
        Dim html As String = Client.GetStringAsync(PageUrl).Result
        Dim viewState As String = HiddenValue(html, "__VIEWSTATE")
        If tamper Then
            ' The character a third of the way in is replaced. For a 300-character view state, i
            ' is 100.
            Dim i As Integer = viewState.Length \ 3
            ' Choosing C when the character is B, and B otherwise, means the new character always
            ' differs from the old one.
            viewState = viewState.Substring(0, i) & If(viewState(i) = "B"c, "C", "B") & viewState.Substring(i + 1)
        End If
        fields("__VIEWSTATE") = viewState
        ' Event validation is taken from the same render as the view state, so the two posted
        ' values belong together.
        fields("__EVENTVALIDATION") = HiddenValue(html, "__EVENTVALIDATION")
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl) With {.Content = New FormUrlEncodedContent(fields)}
        If ajax Then request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return Client.SendAsync(request).Result
    End Function

    <Fact>
    Public Sub OpenPageRendersTheReport()
        Dim html As String = Client.GetStringAsync(PageUrl).Result
        Assert.Contains("Department Wise PSI Report", html)
        ' The jQuery UI stylesheet link must be the last element before the closing head tag.
        Assert.Matches("jquery-ui-1\.10\.0\.custom\.css"" rel=""stylesheet"" />\s*</head>", html)
        Assert.Matches(">From</span>\s*<input type=""text"" id=""txtFromDate""", html)
        Assert.Matches(">To</span>\s*<input type=""text"" id=""txtToDate""", html)
        For Each id As String In {"chkList", "chkGraph", "ddlFormName", "ddlGroup", "hdnMode", "hdnType", "hdnGroup", "hdnViewMode", "hdnForm", "btnLoadIngredients"}
            Assert.Contains("id=""" & id & """", html)
        Next
        Assert.Contains("List View", html)
        Assert.Contains("Graphical View", html)
        Assert.Matches("value=""Close\[Alt\+O\]"" onclick=""[^""]*__doPostBack\(&#39;btnClose&#39;,&#39;&#39;\)"" id=""btnClose"" accesskey=""o""", html)
        Assert.Contains("PSI : Patient Satisfaction Index", html)
        Assert.Contains("Processing.. Please Wait...", html)
        ' The script address is HTML-encoded inside the attribute. It is decoded and then resolved
        ' against the page address before it is fetched.
        Dim script As String = Regex.Match(html, "src=""(/ScriptResource\.axd[^""]*)""").Groups(1).Value
        Assert.Contains("Sys.Application", Client.GetStringAsync(New Uri(New Uri(PageUrl), WebUtility.HtmlDecode(script))).Result)
    End Sub

    <Fact>
    Public Sub ClosePostBackKeepsWhatTheUserChose()
        ' chkGraph is left out because browsers do not post unchecked boxes. The reply must
        ' therefore render chkList checked and chkGraph unchecked.
        Dim response = PostBack(New Dictionary(Of String, String) From {
            {"__EVENTTARGET", "btnClose"}, {"__EVENTARGUMENT", ""}, {"chkList", "on"}, {"hdnType", "Dept"}, {"hdnForm", "F1"}})
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("id=""chkList"" type=""checkbox"" name=""chkList"" checked=""checked""", html)
        Assert.DoesNotContain("name=""chkGraph"" checked", html)
        Assert.Contains("id=""hdnType"" type=""hidden"" value=""Dept""", html)
        Assert.Contains("id=""hdnForm"" type=""hidden"" value=""F1""", html)
    End Sub

    <Fact>
    Public Sub LoadAsyncPostBackAnswersWithTheUpdatePanelDelta()
        ' The ScriptManager1 value names the panel to update and the control that triggered it,
        ' separated by a bar.
        Dim response = PostBack(New Dictionary(Of String, String) From {
            {"ScriptManager1", "UpdatePanel1|btnLoadIngredients"}, {"__ASYNCPOST", "true"}, {"__EVENTTARGET", ""},
            {"btnLoadIngredients", "Load"}, {"chkGraph", "on"}, {"hdnGroup", "G2"}}, ajax:=True)
        Dim delta As String = response.Content.ReadAsStringAsync().Result
        Assert.Matches("^\d+\|updatePanel\|UpdatePanel1\|", delta)
        Assert.Contains("name=""chkGraph"" checked=""checked""", delta)
        Assert.Contains("id=""hdnGroup"" type=""hidden"" value=""G2""", delta)
    End Sub

    <Fact>
    Public Sub MarkupInAFieldIsRefused()
        ' Markup in any posted field makes the request fail with a server error naming the
        ' validation exception.
        Dim response = PostBack(New Dictionary(Of String, String) From {{"hdnType", "<script>alert(1)</script>"}})
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("HttpRequestValidationException", response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub TamperedViewStateFailsValidation()
        ' A view state changed in one character must fail validation on the server.
        Dim response = PostBack(New Dictionary(Of String, String) From {{"__EVENTTARGET", "btnClose"}, {"__EVENTARGUMENT", ""}}, tamper:=True)
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("Unable to validate data.", response.Content.ReadAsStringAsync().Result)
    End Sub

End Class
