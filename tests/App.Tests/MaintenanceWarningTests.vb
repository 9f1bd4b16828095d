Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Jint
Imports Xunit

''' <summary>The page's jobs, against the site that ./serve runs (SITE_URL, http://127.0.0.1:8080 unless set).</summary>
Public Class MaintenanceWarningTests
    ''' <summary>
    ''' One shared client serves every test and request, so connections are reused across tests.
    ''' </summary>
    Private Shared ReadOnly Client As New HttpClient()
    ''' <summary>
    ''' Resolving a rooted path replaces any path on SITE_URL, so only its scheme, host and port
    ''' matter.
    ''' </summary>
    Private Shared ReadOnly PageUri As New Uri(New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")), "/help/maintenancewarning.aspx")

    Private Shared Function GetPage() As String
        ' Blocks on Result, and the test fails before reading the body unless the page answers
        ' 200.
        Using response = Client.GetAsync(PageUri).Result
            Assert.Equal(HttpStatusCode.OK, response.StatusCode)
            Return response.Content.ReadAsStringAsync().Result
        End Using
    End Function

    ''' <summary>The warning that src/web.config holds, found by walking up from the test's folder.</summary>
    Private Shared Function ConfiguredWarning() As String
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Climbs from the test binary's folder; if no ancestor holds src/web.config, Parent
        ' becomes Nothing and the next check throws.
        Do Until File.Exists(Path.Combine(folder.FullName, "src", "web.config"))
            folder = folder.Parent
        Loop
        Dim config = XDocument.Load(Path.Combine(folder.FullName, "src", "web.config"))
        ' Single throws unless exactly one add element has this key, so a duplicate or missing
        ' entry fails the test.
        Return config.Descendants("add").Single(Function(a) a.@key = "MaintenanceWarning").@value
    End Function

    <Fact>
    Public Sub ShowsTheConfiguredWarningWithItsStylesheetScriptsAndIcon()
        Dim html = GetPage()

        Assert.Contains("Maintenance Mode</div>", html)
        ' The configured text must sit exactly inside the label's span, which shows that Page_Load
        ' copied the setting.
        Assert.Contains("<span id=""WarningLabel"">" & ConfiguredWarning() & "</span>", html)
        Assert.Contains("Please save any open work", html)
        Assert.Matches("<a id=""Button2""[^>]*>Close</a>", html)

        ' Takes every src or href on script, link and img tags, decoding entities such as &amp;
        ' and resolving relative paths against the page URI so each can be fetched.
        Dim linked = Regex.Matches(html, "<(?:script|link|img)\b[^>]*\b(?:src|href)=""([^""]+)""").
            Cast(Of Match)().Select(Function(m) New Uri(PageUri, WebUtility.HtmlDecode(m.Groups(1).Value))).ToList()
        Assert.Contains(linked, Function(u) u.AbsolutePath = "/App_Themes/stylesheet-8000.css")
        Assert.Contains(linked, Function(u) u.AbsolutePath = "/images/black-upgrade-16.png")
        For Each uri In linked
            Using response = Client.GetAsync(uri).Result
                Assert.True(response.StatusCode = HttpStatusCode.OK, uri.ToString() & " answered " & response.StatusCode.ToString())
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Runs the served page's own script and its Close link's onclick in a window that was opened by a RadWindow:
    ''' a classic dialog sets window.radWindow, an iframe's RadWindow is window.frameElement.radWindow.
    ''' </summary>
    <Theory>
    <InlineData("{ frameElement: { radWindow: recorder('frame') } }", "frame")>
    <InlineData("{ radWindow: recorder('dialog'), frameElement: { radWindow: recorder('frame') } }", "dialog")>
    Public Sub CloseClosesTheRadWindowThatOpenedThePopup(ByVal window As String, ByVal expected As String)
        Dim html = GetPage()
        Dim script = Regex.Matches(html, "<script[^>]*>([\s\S]*?)</script>").Cast(Of Match)().
            Select(Function(m) m.Groups(1).Value).Single(Function(s) s.Contains("function CloseWnd("))
        Dim onclick = WebUtility.HtmlDecode(Regex.Match(html, "<a id=""Button2""[^>]*\sonclick=""([^""]*)""").Groups(1).Value)

        Dim engine As New Engine()
        engine.Execute("var closed = []; function recorder(name) { return { close: function () { closed.push(name); } }; }")
        ' Jint has no DOM; window is a plain object from the theory data whose recorders log which
        ' close was called.
        engine.Execute("var window = " & window & ";")
        engine.Execute(script)
        ' Wrapping the onclick in a function makes its return statement legal and hands its value
        ' back.
        Dim result = engine.Evaluate("(function () { " & onclick & " })()")

        ' In the second case both recorders exist, so expecting only "dialog" checks that
        ' window.radWindow wins and that only one close runs.
        Assert.Equal(expected, engine.Evaluate("closed.join(',')").AsString())
        Assert.True(result.IsBoolean() AndAlso Not result.AsBoolean(), "the onclick must return false, so that no postback follows")
    End Sub
End Class
