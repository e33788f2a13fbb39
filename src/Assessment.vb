''' <summary>
''' The assessment's entry, its page reading helpers and the level of trust.
''' </summary>
Partial Public Class Assessment

    ''' <summary>
    ''' Raised after each of the ten parts of an assessment.
    ''' </summary>
    Public Event PartDone(ByVal part As String)

    Public Title As String = ""
    Public Language As String = ""
    Public NameMatch As Single
    Public PathDepth As Integer
    Public SuffixName As String = ""
    Public SecondarySuffixName As String = ""
    Public CountryName As String = ""
    Public ParkedDomain As Boolean
    Public Forum As Boolean
    Public OffensiveCount As Integer
    Public ProfanityCount As Integer
    Public AdultCount As Integer
    Friend Links() As modMAIN.PageLink
    Public PageFailed As Boolean
    Public TrustLevel As Integer
    Public Findings As String = ""

    Public Sub New()
        pageFetch = New PageFetch
        ArchivePrefix = "http://web.archive.org/web/*/"
        ' Country names of the two-letter codes, from the framework's region data.
        Dim codes As New List(Of String), names As New List(Of String)
        For Each culture As Globalization.CultureInfo In Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures)
            Try
                Dim region As New Globalization.RegionInfo(culture.Name)
                If region.TwoLetterISORegionName.Length = 2 And Not codes.Contains(region.TwoLetterISORegionName.ToLower) Then
                    codes.Add(region.TwoLetterISORegionName.ToLower)
                    names.Add(region.EnglishName)
                End If
            Catch ex As ArgumentException
            End Try
        Next
        prefixes = codes.ToArray
        prefixNames = names.ToArray
        suffixes = New String() {"com", "net", "org", "edu", "gov", "mil", "int", "info", "biz", "name", "pro", "aero", "coop", "museum", "mobi", "asia", "jobs", "tel", "travel", "cat", "uk", "eu"}.Concat(codes).ToArray
        suffixNames = New String() {"Commercial", "Network", "Organisation", "Education (United States)", "Government (United States)", "Military (United States)", "International Organisation", "Information", "Business", "Individual", "Profession", "Air Transport", "Co-operative", "Museum", "Mobile", "Asia-Pacific", "Employment", "Contact Data", "Travel", "Catalan", "United Kingdom", "European Union"}.Concat(names).ToArray
        secondarySuffixes = New String() {"co", "com", "net", "org", "ac", "edu", "gov", "gob", "mil", "ltd", "plc", "sch", "nhs", "police", "me", "or", "ne", "go"}
        secondarySuffixNames = New String() {"Company", "Commercial", "Network", "Organisation", "Academic", "Education", "Government", "Government", "Military", "Limited Company", "Public Limited Company", "School", "National Health Service", "Police", "Personal", "Organisation", "Network", "Government"}
    End Sub

    ''' <summary>
    ''' Assesses the website at address for the entity that claims it, and returns the level of
    ''' trust from 0 to 10, or -1 when the assessment was cancelled. The public fields keep what
    ''' each part found, and Findings says what the level rests on.
    ''' </summary>
    Public Function Assess(ByVal entityName As String, ByVal address As String, ByVal email As String, ByVal isBusiness As Boolean, ByVal sizeIndex As Integer, ByVal historyIndex As Integer, ByVal proxyName As String, ByVal proxyPort As Integer, ByVal useProxy As Boolean, ByVal useSystemProxy As Boolean) As Integer
        proxyAddress = If(useSystemProxy, "", proxyName & ":" & proxyPort)
        proxyEnabled = useProxy
        Dim url As String = "http://" & NormalizeUrl(address)
        PathDepth = CountSlashes(NormalizeUrl(address))
        HostName = UrlToHost(url)
        BareDomain = StripWwwPrefix(UrlToBareDomain(url))

        Dim html As String = FetchPage(url)
        RaiseEvent PartDone("page")
        If Cancelled Then Return -1
        If PageFailed Then
            TrustLevel = 0
            Findings = "The website could not be reached"
            Return TrustLevel
        End If

        ' A page that is only a refresh or a frame set is followed once.
        Links = ExtractLinks(html, HostName)
        Dim text As String = HtmlToText(html)
        SourceLinks = GetSourceLinks(Links)
        Dim nextUrl As String = GetFirstContentLink(Links)
        If nextUrl = "" And SourceLinks.Length > 0 Then nextUrl = SourceLinks(0)
        If text.Length < 80 And nextUrl <> "" Then
            html = FetchPage(nextUrl)
            If Cancelled Then Return -1
            Links = ExtractLinks(html, UrlToHost(nextUrl))
            text = HtmlToText(html)
        End If
        RaiseEvent PartDone("links")

        Dim titleMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(html, "<title[^>]*>(.*?)</title>", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
        Title = WebUtility.HtmlDecode(titleMatch.Groups(1).Value).Trim
        Sentences = SplitSentences(text)
        Language = DetectLanguage(text)
        RaiseEvent PartDone("language")
        If Cancelled Then Return -1

        QueryArchive()
        RaiseEvent PartDone("archive")
        If Cancelled Then Return -1

        NameMatch = CountMatchingWords(BareDomain, entityName)
        RaiseEvent PartDone("name")

        Suffix = GetTopLevelDomain(BareDomain)
        SecondarySuffix = GetSecondLevelDomain(BareDomain)
        SuffixName = LookupSuffixName(Suffix)
        SecondarySuffixName = LookupSecondarySuffixName(SecondarySuffix)
        RaiseEvent PartDone("domain")

        IpAddress = ResolveIpAddress(BareDomain)
        IpNumber = IpToNumber(IpAddress)
        CountryCode = LookupIpRange(IpNumber)
        CountryName = LookupPrefixName(CountryCode)
        RaiseEvent PartDone("host")
        If Cancelled Then Return -1

        Dim lowerText As String = " " & text.ToLower & " "
        Dim keywordCount As Integer = (From link In Links Where ParkedDomainKeywords.Any(Function(k) String.Equals(k, If(link.Text, "").Trim, StringComparison.OrdinalIgnoreCase))).Count
        ParkedDomain = DomainParkingHosts.Any(Function(h) html.ToLower.Contains(h)) Or DomainParkingNames.Any(Function(n) lowerText.Contains(n.ToLower)) Or keywordCount >= 8
        Forum = ForumKeywords.Where(Function(k) lowerText.Contains(k.ToLower)).Count >= 5
        OffensiveCount = OffensiveWords.Where(Function(w) lowerText.Contains(w.ToLower)).Count
        ProfanityCount = ProfanityWords.Where(Function(w) lowerText.Contains(w.ToLower)).Count
        AdultCount = AdultContentWords.Where(Function(w) lowerText.Contains(w.ToLower)).Count
        RaiseEvent PartDone("content")

        WorkOutTrustLevel(isBusiness, historyIndex)
        RaiseEvent PartDone("level")
        Return TrustLevel
    End Function

    ''' <summary>
    ''' Starts at 5 and adds each finding's weight, then keeps the level within 0 to 10:
    ''' name matches the domain +2, or -1 when it does not;
    ''' archive score (0 to 12) adds a quarter of itself, no archive record -1;
    ''' archive age short of the claimed history -2, or +1 when it fits a claimed history;
    ''' address below a site's root -1; parked domain -4; forum of a business -1;
    ''' offensive -2, profane -2, adult -3; language not established -1;
    ''' hosting country unknown -1, or +1 when it is the country of the domain's ending.
    ''' </summary>
    Private Sub WorkOutTrustLevel(ByVal isBusiness As Boolean, ByVal historyIndex As Integer)
        Dim level As Single = 5
        Dim notes As New List(Of String)
        If NameMatch > 0 Then
            level += 2 : notes.Add("name matches the domain")
        Else
            level -= 1 : notes.Add("name does not match the domain")
        End If
        Dim age As Integer = -1
        If ArchiveMatches > 0 Then
            level += ArchiveScore / 4
            If LastArchiveYear > 1990 Then age = LastArchiveYear - FirstArchiveYear
            notes.Add("archive: " & ArchiveMatches & " captures over " & age & " years, score " & Format(ArchiveScore, "0.0"))
        ElseIf ArchiveMatches = 0 Then
            level -= 1 : age = 0 : notes.Add("no archive record")
        Else
            notes.Add("archive not reached")
        End If
        Dim claimedYears() As Integer = {0, 0, 2, 5, 10}
        If historyIndex > 0 And historyIndex < claimedYears.Length And age > -1 Then
            If age + 1 < claimedYears(historyIndex) Then
                level -= 2 : notes.Add("archive age short of the claimed history")
            Else
                level += 1 : notes.Add("archive age fits the claimed history")
            End If
        End If
        If PathDepth > 0 Then level -= 1 : notes.Add("address is below a site's root")
        If ParkedDomain Then level -= 4 : notes.Add("parked domain")
        If Forum Then notes.Add("forum")
        If Forum And isBusiness Then level -= 1
        If OffensiveCount > 0 Then level -= 2 : notes.Add("offensive words")
        If ProfanityCount > 0 Then level -= 2 : notes.Add("profanity")
        If AdultCount > 0 Then level -= 3 : notes.Add("adult content")
        If Language = "" Or Language = "Uncertain" Or Language = "Unable to establish language" Then
            level -= 1 : notes.Add("language not established")
        Else
            notes.Add("language " & Language)
        End If
        If CountryCode = "" Then
            level -= 1 : notes.Add("hosting country unknown")
        ElseIf CountryCode = Suffix Then
            level += 1 : notes.Add("hosted in " & CountryName & ", as its domain ending says")
        Else
            notes.Add("hosted in " & CountryName)
        End If
        TrustLevel = CInt(Math.Max(0, Math.Min(10, level)))
        Findings = String.Join("; ", notes)
    End Sub

    ''' <summary>
    ''' Fetches a page and waits for it as QueryArchive waits. Returns "" and sets PageFailed when
    ''' the fetch fails, is cancelled or takes longer than 99 seconds.
    ''' </summary>
    Private Function FetchPage(ByVal url As String) As String
        pageFetch.Start(url, False, "", proxyAddress, proxyEnabled)
        Dim W As New Stopwatch
        W.Start()
        While pageFetch.Running
            Threading.Thread.Sleep(60)
            System.Windows.Forms.Application.DoEvents()
            If Cancelled = True Or W.ElapsedMilliseconds > 99000 Then
                pageFetch.Cancel()
                Exit While
            End If
        End While
        PageFailed = pageFetch.Failed Or Cancelled
        If PageFailed Then Return ""
        Return pageFetch.Page
    End Function

    ''' <summary>
    ''' The words of a text: runs of letters, digits and apostrophes.
    ''' </summary>
    Private Function SplitWords(ByVal text As String) As String()
        If text Is Nothing Then Return New String() {}
        Return System.Text.RegularExpressions.Regex.Split(text, "[^\p{L}\p{N}']+").Where(Function(w) w <> "").ToArray
    End Function

    ''' <summary>
    ''' How much of b stands in a: the longest run of b found in a, as a share of b's length, from
    ''' 0 to 1. Case is ignored.
    ''' </summary>
    Private Function Similarity(ByVal a As String, ByVal b As String) As Single
        If a = "" Or b = "" Then Return 0
        a = a.ToLower : b = b.ToLower
        Dim longest As Integer = 0
        For start As Integer = 0 To b.Length - 1
            For length As Integer = longest + 1 To b.Length - start
                If a.Contains(b.Substring(start, length)) Then longest = length Else Exit For
            Next
        Next
        Return CSng(longest / b.Length)
    End Function

    ''' <summary>
    ''' The text of an HTML page, one line per block: scripts and styles are dropped, block tags
    ''' end a line, other tags become a space, and entities are decoded.
    ''' </summary>
    Private Function HtmlToText(ByVal html As String) As String
        If html Is Nothing Then Return ""
        Dim options As System.Text.RegularExpressions.RegexOptions = System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline
        Dim text As String = System.Text.RegularExpressions.Regex.Replace(html, "<(script|style|title)[^>]*>.*?</\1\s*>", vbLf, options)
        text = System.Text.RegularExpressions.Regex.Replace(text, "</?(p|div|br|li|ul|ol|h[1-6]|tr|td|th|table|body|head|html|form|frame|frameset|meta|hr|section|header|footer|nav)\b[^>]*>", vbLf, options)
        text = System.Text.RegularExpressions.Regex.Replace(text, "<[^>]*>", " ")
        text = WebUtility.HtmlDecode(text)
        Return String.Join(vbLf, SplitSentences(text))
    End Function

    ''' <summary>
    ''' The sentences of a text: its lines, with white space folded and empty lines left out.
    ''' </summary>
    Private Function SplitSentences(ByVal text As String) As String()
        Return text.Split(New Char() {vbCr, vbLf}).Select(Function(l) System.Text.RegularExpressions.Regex.Replace(l, "\s+", " ").Trim).Where(Function(l) l <> "").ToArray
    End Function

    ''' <summary>
    ''' The number of captures in an archive listing: the lines that are a date such as
    ''' "Mar 04, 2001". The newest year goes to LastArchiveYear and the oldest to
    ''' FirstArchiveYear.
    ''' </summary>
    Private Function CountArchiveCaptures(ByVal lines() As String) As Integer
        Dim count As Integer = 0
        Dim captured As Date
        For Each line As String In lines
            If Date.TryParseExact(line, "MMM dd, yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, captured) Then
                If count = 0 Or captured.Year > LastArchiveYear Then LastArchiveYear = captured.Year
                If count = 0 Or captured.Year < FirstArchiveYear Then FirstArchiveYear = captured.Year
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' The page count of an archive listing: the highest number on its "Pages:" line, 0 without one.
    ''' </summary>
    Private Function CountArchivePages(ByVal lines() As String) As Integer
        For Each line As String In lines
            If line.StartsWith("Pages:") Then Return SplitWords(Mid(line, 7)).Select(Function(p) CInt(Val(p))).Max
        Next
        Return 0
    End Function
End Class
