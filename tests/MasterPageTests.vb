''' <summary>
''' The jobs of ~/SM/SMHome.master, read through the running site as a browser reads them.
''' </summary>
Public Class MasterPageTests
    Implements IClassFixture(Of SiteFixture)

    ''' <summary>
    ''' One started site is shared by every test in the class, but each SignIn uses its own client
    ''' and cookies, so sessions do not mix.
    ''' </summary>
    Private ReadOnly site As SiteFixture

    Public Sub New(site As SiteFixture)
        Me.site = site
    End Sub

    <Fact>
    Public Sub ContentPageRendersInsideTheLayout()
        Dim page As String = site.SignIn("jsmith", "JOHN SMITH", "SALES HEAD").Page
        ' The footer prints Version.ToString(3), so this element must hold a three-part version
        ' for the footer check below to match.
        Dim version As String = XDocument.Load(Path.Combine(SiteFixture.Root, "src", "App.vbproj"))...<Version>.Value
        ' Each part is searched for from the end of the previous match, so the parts must appear
        ' in this order and must not overlap; if </head> ends at 300, Hospital Name must start at
        ' 300 or later.
        Dim position As Integer = 0
        For Each part As String In {"<meta name=""description"" content=""Sales and Marketing home"" />", "</head>",
                                    "Hospital Name", "Address, City, State. 55501234", "Sales and Marketing</h1>",
                                    ">Dash Board<", ">Leads<", ">Lead Search<", ">Lead Patient Mapping<",
                                    "<div id=""DivUserInfo"">", "John Smith",
                                    "<p>Welcome to Sales and Marketing.</p>", "<div id=""FooterDiv""", " " & version & " "}
            Dim found As Integer = page.IndexOf(part, position, StringComparison.Ordinal)
            Assert.True(found >= 0, part & " is missing or out of order")
            position = found + part.Length
        Next
    End Sub

    <Fact>
    Public Sub UserPanelShowsTheSignedInUser()
        Dim page As String = site.SignIn("jsmith", "JOHN SMITH", "SALES HEAD").Page
        Dim panel As String = UserInfo(page)
        ' The real name and designation are sent in upper case and shown in title case, and the
        ' name appears twice in the panel.
        Assert.Equal(2, Regex.Matches(panel, "John Smith").Count)
        Assert.Contains("Sales Head", panel)
        ' A real name that is blank falls back to the user name.
        Assert.Equal(2, Regex.Matches(UserInfo(site.SignIn("mary.jones", " ", "SALES HEAD").Page), "Mary\.Jones").Count)
        ' The server's date, with English names; ParseExact also checks the weekday against the date.
        Dim shown As Date = Date.ParseExact(Regex.Match(page, "class=""ServerDate"">\s*([^<]*?)\s*</span>").Groups(1).Value,
                                            "dd dddd, MMM yyyy", CultureInfo.InvariantCulture)
        ' A one-day margin keeps a run that crosses midnight from failing.
        Assert.InRange((shown - Date.Today).TotalDays, -1, 1)
        Assert.Matches("class=""ServerTime"">\s*\d\d:\d\d [AP]M\s*</span>", page)
    End Sub

    <Fact>
    Public Sub UpdatePanelRefreshesThePanel()
        Dim signedIn = site.SignIn("jsmith", "JOHN SMITH", "SALES HEAD")
        Dim form As New Dictionary(Of String, String) From {
            {"ctl00$ScriptManager_Master1", "ctl00$Updatepanel_Master1|ctl00$Updatepanel_Master1"},
            {"__EVENTTARGET", "ctl00$Updatepanel_Master1"}, {"__ASYNCPOST", "true"},
            {"__VIEWSTATE", Field(signedIn.Page, "__VIEWSTATE")}, {"__EVENTVALIDATION", Field(signedIn.Page, "__EVENTVALIDATION")}}
        Dim request As New HttpRequestMessage(HttpMethod.Post, "SM/Default.aspx") With {.Content = New FormUrlEncodedContent(form)}
        ' With this header and __ASYNCPOST, the server answers with a partial-rendering delta
        ' instead of a full page; the ScriptManager field names the panel to refresh and the
        ' control that triggered it.
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Dim delta As String = signedIn.Client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
        ' A delta entry is length|type|id|content|.
        Dim entry As Match = Regex.Match(delta, "(\d+)\|updatePanel\|ctl00_Updatepanel_Master1\|")
        Assert.True(entry.Success, delta)
        ' The length field counts the content characters, so after
        ' 120|updatePanel|ctl00_Updatepanel_Master1| the panel's HTML is the next 120 characters.
        Assert.Contains("John Smith", UserInfo(delta.Substring(entry.Index + entry.Length, CInt(entry.Groups(1).Value))))
    End Sub

    Private Shared Function UserInfo(page As String) As String
        ' The lazy match stops at the first </div>, so the checked text must come before any
        ' nested div closes.
        Dim panel As Match = Regex.Match(page, "<div id=""DivUserInfo"">(.*?)</div>", RegexOptions.Singleline)
        Assert.True(panel.Success, page)
        Return panel.Groups(1).Value
    End Function

    Private Shared Function Field(page As String, name As String) As String
        ' This depends on the hidden field rendering its id attribute before its value attribute.
        Return Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
    End Function

End Class
