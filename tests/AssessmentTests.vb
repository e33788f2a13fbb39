''' <summary>
''' Run the assessment end to end against the local web server in stubs, passing its port Web.Port
''' as the proxy so that every page and archive listing comes from its sites folder and
''' captures.txt. The window-driven tests go through the Assess helper and read the level, title and
''' findings back from TextBox4, TextBox6 and TextBox7. The other tests call Assessment.Assess
''' directly or reach private helpers through CallPrivate. FreshInstall runs first wherever
''' UsageCount or the window matters, so the counter starts at 0 and can show that a refused or
''' cancelled assessment is not counted.
''' </summary>
Public Class AssessmentTests
    <Fact>
    Public Sub TwoSitesGetDifferentExplainedLevels()
        FreshInstall()
        Dim window = OpenWindow()
        Assess(window, "acmewidgets.example", "Acme Widgets")
        ' The first site's results are copied out here, because the second Assess call writes into
        ' the same three text boxes.
        Dim business = (Level:=CInt(window.TextBox4.Text), Title:=window.TextBox6.Text, Status:=window.TextBox7.Text)
        Assess(window, "http://bestdeals-online.example/", "Best Deals")
        Assert.Equal("Acme Widgets - Quality Widgets Since 2005", business.Title)
        Assert.Contains("language English (American)", business.Status)
        ' Age is LastArchiveYear minus FirstArchiveYear over this host's dated rows in
        ' captures.txt.
        Assert.Contains("archive: 40 captures over 19 years", business.Status)
        Assert.Contains("parked domain", window.TextBox7.Text)
        ' The parked domain costs 4 levels, which should keep the second site below the business
        ' site.
        Assert.True(business.Level > CInt(window.TextBox4.Text))
    End Sub

    <Fact>
    Public Sub EmptyAddressIsRefusedWithAMessage()
        FreshInstall()
        Dim window = OpenWindow()
        ' An empty address must be stopped before any assessment: the findings box stays empty and
        ' no use is counted.
        Assert.Single(Assess(window, "", "Acme Widgets"))
        Assert.Equal("", window.TextBox7.Text)
        Assert.Equal(0, UsageCount)
    End Sub

    <Fact>
    Public Sub CancelStopsTheAssessment()
        FreshInstall()
        Dim window = OpenWindow()
        ' This is a forms timer, so its Tick needs the message loop. FetchPage calls DoEvents
        ' every 60 ms while slow.example holds its reply for five seconds, which lets the click on
        ' Button4 arrive after 500 ms.
        Dim canceller As New Timer With {.Interval = 500}
        AddHandler canceller.Tick, Sub() window.Button4.PerformClick()
        canceller.Start()
        Assess(window, "slow.example", "Slow")
        canceller.Stop()
        Assert.Equal("Assessment cancelled", window.TextBox7.Text)
        Assert.Equal(0, UsageCount)
    End Sub

    <Fact>
    Public Sub FramePageIsFollowedAndItsLanguageFound()
        FreshInstall()
        OpenWindow()
        Dim assessment As New Assessment
        ' With historyIndex 4 the claimed history is claimedYears(4) = 10 years. The proxy is the
        ' local server, with useProxy True and useSystemProxy False.
        assessment.Assess("Boulangerie Dupont", "boulangerie-dupont.example", "", True, 0, 4, "127.0.0.1", Web.Port, True, False)
        Assert.Equal("French", assessment.Language)
        Assert.Equal("Boulangerie Dupont - Pain et viennoiseries artisanales", assessment.Title)
        Assert.Equal(3, assessment.ArchiveMatches)
        ' With three captures, an age below 9 years gives age + 1 < 10, which costs 2 levels and
        ' adds this note.
        Assert.Contains("archive age short of the claimed history", assessment.Findings)
    End Sub

    <Fact>
    Public Sub SiteWithoutArchiveMatchesScoresNoneAndWwwHostResolvesByItsBareName()
        FreshInstall()
        OpenWindow()
        Dim assessment As New Assessment
        ' historyIndex 0 skips the history check. ArchiveMatches of 0 takes the "no archive
        ' record" branch, which costs 1 level.
        assessment.Assess("Best Deals", "bestdeals-online.example", "", True, 0, 0, "127.0.0.1", Web.Port, True, False)
        Assert.Equal(0, assessment.ArchiveMatches)
        Assert.Equal(0, assessment.ArchiveScore)
        Assert.True(assessment.ParkedDomain)
        IO.Directory.CreateDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites", "localhost"))
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sites", "localhost", "index.html"), "<html><head><title>Local</title></head><body>A page served on this machine.</body></html>")
        assessment = New Assessment
        assessment.Assess("Local", "www.localhost", "", True, 0, 0, "127.0.0.1", Web.Port, True, False)
        Assert.Equal("127.0.0.1", assessment.IpAddress)
    End Sub

    <Fact>
    Public Sub UnreachableSiteIsSaidSo()
        FreshInstall()
        OpenWindow()
        Dim assessment As New Assessment
        ' With useProxy False, PageFetch sets no proxy, so the request goes straight to
        ' acmewidgets.example instead of the local server. The fetch fails, and Assess returns 0
        ' before any other part runs.
        Assert.Equal(0, assessment.Assess("Acme Widgets", "acmewidgets.example", "", True, 0, 0, "", 80, False, False))
        Assert.Equal("The website could not be reached", assessment.Findings)
    End Sub

    <Fact>
    Public Sub NameMatchesDomainByAcronymOrByWord()
        Dim assessment As New Assessment
        ' Expected scores count matched words: the initials of all three words form ibm, both
        ' words of Acme Widgets appear in acmewidgets, and no word of Zeta Holdings appears.
        Assert.Equal(3.0!, CallPrivate(assessment, "CountMatchingWords", "ibm.example", "International Business Machines"))
        Assert.Equal(2.0!, CallPrivate(assessment, "CountMatchingWords", "acmewidgets.example", "Acme Widgets"))
        Assert.Equal(0.0!, CallPrivate(assessment, "CountMatchingWords", "acmewidgets.example", "Zeta Holdings"))
    End Sub

    <Fact>
    Public Sub LinksAreTakenFromHrefRefreshAndFrame()
        Dim assessment As New Assessment
        Dim links = CType(CallPrivate(assessment, "ExtractLinks", "<a href=""/a.html"">Home</a><meta http-equiv=""refresh"" content=""0;url=/next.html""><frame src=""main.html"">", "x.example"), modMAIN.PageLink())
        Assert.Equal({"http://x.example/a.html", "http://x.example/next.html", "http://x.example/main.html"}, links.Select(Function(l) l.Url).ToArray)
        Assert.Equal("Home", links(0).Text)
        Assert.True(links(1).IsContent)
        Assert.True(links(2).IsSource)
        links = CType(CallPrivate(assessment, "ExtractLinks", "<a href=""https://secure.example/pay"">Pay</a>", "x.example"), modMAIN.PageLink())
        Assert.Equal("https://secure.example/pay", links(0).Url)
        Assert.Single(CType(CallPrivate(assessment, "ExtractLinks", "  " & vbCrLf, "x.example"), modMAIN.PageLink()))
        ' 15001 paragraph tags come before the anchor, so a link after a long run of tags must
        ' still be found.
        links = CType(CallPrivate(assessment, "ExtractLinks", String.Concat(Enumerable.Repeat("<p>", 15001)) & "<a href=""/last.html"">Last</a>", "x.example"), modMAIN.PageLink())
        Assert.Equal("http://x.example/last.html", links.Last.Url)
        links = CType(CallPrivate(assessment, "ExtractLinks", String.Concat(Enumerable.Range(1, 14).Select(Function(n) "<frame src=""f" & n & ".html"">")), "x.example"), modMAIN.PageLink())
        Dim sources = CType(CallPrivate(assessment, "GetSourceLinks", links), String())
        ' Fourteen frames are given, but only the first 13 source links are expected back.
        Assert.Equal(Enumerable.Range(1, 13).Select(Function(n) "http://x.example/f" & n & ".html").ToArray, sources)
    End Sub

    <Fact>
    Public Sub DomainPartsAreFound()
        Dim assessment As New Assessment
        Assert.Equal("uk", CallPrivate(assessment, "GetTopLevelDomain", "Example.CO.UK"))
        Assert.Equal("co", CallPrivate(assessment, "GetSecondLevelDomain", "example.co.uk"))
        Assert.Equal("example.com", CallPrivate(assessment, "UrlToBareDomain", "http://www.example.com/shop/"))
        Assert.Equal("United Kingdom", CallPrivate(assessment, "LookupSuffixName", "uk"))
        Assert.Equal("Company", CallPrivate(assessment, "LookupSecondarySuffixName", "co"))
    End Sub

    <Fact>
    Public Sub LanguageIsChosenFromTheWordListsAfterASecondLoad()
        FreshInstall()
        OpenWindow()
        LoadLanguages()
        Dim assessment As New Assessment
        Dim british = "Our organisation will analyse the colour of every centre that we have been asked to visit this year, and we will write to you about it."
        assessment.Sentences = {british}
        Assert.Equal("English (British)", CallPrivate(assessment, "DetectLanguage", british))
        assessment.Sentences = {"Wir haben heute keine Zeit, weil wir mit unseren Kindern nach Hause gehen und dort zusammen essen wollen."}
        ' DetectLanguage is given an empty text here, so the result comes from Sentences. A short
        ' German sentence gives Uncertain, while the longer one below gives German.
        Assert.Equal("Uncertain", CallPrivate(assessment, "DetectLanguage", ""))
        assessment.Sentences = {"Wir haben heute keine Zeit, weil wir mit unseren Kindern nach Hause gehen und dort zusammen essen wollen, aber morgen werden wir wieder bei euch sein und dann können wir über alles reden."}
        Assert.Equal("German", CallPrivate(assessment, "DetectLanguage", ""))
        assessment.Sentences = {"Saya sudah bilang kepada mereka bahwa kami akan datang nanti untuk membantu dengan semua pekerjaan yang harus dilakukan sebelum hari raya tiba, tetapi mereka belum menjawab."}
        Assert.Equal("Indonesian", CallPrivate(assessment, "DetectLanguage", ""))
    End Sub
End Class
