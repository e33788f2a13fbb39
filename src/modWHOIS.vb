' Scores a domain by fetching its archive listing page and turning the capture count, page count
' and year span into capped scores. Alongside this are helpers that parse HTML into tags and
' links, reduce URLs to hosts and domain labels, resolve a name to an IPv4 address and map that
' address to a country through IpRanges. QueryArchive reads ArchivePrefix, BareDomain, pageFetch,
' Cancelled and the archive year fields, and writes its results to ArchiveMatches, the score
' fields, ArchivePagesPerYear and archivePage, so its inputs must be set before it runs.
' ParseHtmlTags lowercases the tag text and splits it into names, attributes and following text.
' ExtractLinks turns those tags into the PageLink array that GetFirstContentLink and
' GetSourceLinks search. The suffix and prefix lookups read pairs of parallel arrays that are
' indexed together.
Partial Public Class Assessment

    Public IpNumber As Long  'decimal 1.2.3.4 formatted to integer (256^3* + 256^2*  + 256*  + 1)
    Public IpAddress As String
    ''' <summary>
    ''' While QueryArchive is waiting, setting this True cancels the fetch and leaves ArchiveMatches
    ''' at -2. It must be False before a run, or the fetched page is thrown away.
    ''' </summary>
    Public Cancelled As Boolean

    Public SourceLinks() As String
    ''' <summary>
    ''' Raw HTML of the last archive page that was read. It is written only when the fetch did not
    ''' fail and was not cancelled.
    ''' </summary>
    Private archivePage As String

    Public HostName As String
    Public Suffix As String
    Public SecondarySuffix As String
    Public CountryCode As String
    Public ArchivePrefix As String
    Private pageFetch As PageFetch
#Region "Variables"
    ''' <summary>
    ''' After QueryArchive this is -2 when the fetch was cancelled, timed out or failed, 0 when the
    ''' page has the no-match phrase, and otherwise the count from CountArchiveCaptures.
    ''' </summary>
    Public ArchiveMatches As Integer
    Public ArchivePagesPerYear As Integer
    Public FirstArchiveYear As Integer
    Public LastArchiveYear As Integer
    ''' <summary>
    ''' Capped at 12. QueryArchive writes it only when ArchiveMatches is above zero, so in other
    ''' cases it keeps its earlier value.
    ''' </summary>
    Public ArchiveScore As Single
    Public MatchScore As Single  'matchTerm
    Public NormalizedScore As Single
    Public BareDomain As String
    ''' <summary>
    ''' Each key array here pairs index by index with the names array that follows it, so every
    ''' names array must be at least as long as its key array.
    ''' </summary>
    Private suffixes() As String
    Private suffixNames() As String
    Private prefixes() As String
    Private prefixNames() As String
    Private secondarySuffixes() As String
    Private secondarySuffixNames() As String
    Private proxyAddress As String
    Private proxyEnabled As Boolean
#End Region
    ''' <summary>
    ''' If the domain body resembles the acronym formed from the company words' initials (similarity
    ''' above 0.66), the acronym length is returned, for example 3 for a three-word name. Otherwise
    ''' the result is the number of words whose similarity to the body is above 0.6. An empty input
    ''' gives 0.
    ''' </summary>
    Private Function CountMatchingWords(ByVal domainName As String, ByVal companyName As String) As Single
        If domainName = "" Or companyName = "" Then Return 0
        Dim nameWords As String()
        Dim acronym As String
        Dim i As Integer
        Dim domainBody As String = ""
        acronym = ""
        domainBody = GetDomainBody(domainName)
        nameWords = SplitWords(companyName)
        Dim matchCount As Integer = 0
        For i = 0 To UBound(nameWords)
            acronym += Microsoft.VisualBasic.Left(nameWords(i), 1)
        Next i
        If Similarity(domainBody, acronym) > 0.66 Then Return Len(acronym)
        For i = 0 To UBound(nameWords)
            If Similarity(domainBody, nameWords(i)) > 0.6 Then matchCount = matchCount + 1
        Next i
        Return matchCount
    End Function
    Private Function GetDomainBody(ByVal domain As String) As String
        If domain = "" Or Not domain.Contains(".") Then Return ""
        Dim currentcharb As Char
        Dim protodomain As String = ""
        For i = 1 To Len(domain)
            currentcharb = Mid(domain, i, 1)
            If currentcharb = "." Then Exit For
            protodomain = protodomain & currentcharb
        Next
        Return protodomain
    End Function
    Private Sub QueryArchive()
        ' The request URL is ArchivePrefix followed directly by BareDomain, so any separator must
        ' already be part of ArchivePrefix.
        pageFetch.Start(ArchivePrefix & BareDomain, False, "", proxyAddress, proxyEnabled)
        Dim archiveText As String
        Dim ageYears As Integer
        Dim page_diff As Integer  'number of pages difference
        Dim matchTerm As Single
        Dim ageTerm As Single
        Dim W As New Stopwatch
        W.Start()
        ' Polls every 60 ms and pumps the message loop, so the form stays responsive and Cancelled
        ' can be set while waiting. Gives up after 99 seconds.
        While pageFetch.Running 'continues
            Threading.Thread.Sleep(60)
            System.Windows.Forms.Application.DoEvents()
            If Cancelled = True Then
                pageFetch.Cancel()
                ' After the cancel there is a 300 ms pause before the loop ends and
                ' pageFetch.Failed is read.
                Threading.Thread.Sleep(300)
                Exit While
            End If
            If W.ElapsedMilliseconds > 99000 Then
                pageFetch.Cancel()
                Threading.Thread.Sleep(300)
                Exit While
            End If
        End While
        ' A result is read only when Failed is False and the run was not cancelled.
        If pageFetch.Failed = False And Cancelled = False Then
            archiveText = HtmlToText(pageFetch.Page)
            archivePage = pageFetch.Page
            ' When the phrase is present, ArchiveMatches becomes 0 and the sub returns without
            ' touching the score fields.
            If Not archiveText.ToLower.Contains("sorry, no matches") Then  'this phrase denotes no match
                Sentences = SplitSentences(archiveText)
                ArchiveMatches = CountArchiveCaptures(Sentences)
                If ArchiveMatches > 0 Then
                    ' A single result page gives page_diff 0, which makes matchTerm 0 however many
                    ' captures were counted.
                    page_diff = CountArchivePages(Sentences) - 1
                    If page_diff < 0 Then page_diff = 0 'normally has page 1 ... the right count is maxpage - 1 ...
                    ' A LastArchiveYear above 1990 is treated as a real year. Otherwise ageYears
                    ' stays 0 and the score is based only on matches and pages.
                    If LastArchiveYear > 1990 Then
                        ageYears = LastArchiveYear - FirstArchiveYear
                        ' The age term grows with the log of ageYears. An age of 0 gives about
                        ' 1.82, 2 gives about 5.44, and 9 gives about 12.34 before the cap to 12.
                        ageTerm = (Math.Log(1 + ((ageYears + 1) / 3)) / 1.68) * 15 - 0.75
                        If ageTerm > 12 Then ageTerm = 12
                        ' Example: 100 matches, page_diff 5 and ageYears 2 give 100 * 6 / 3 / 33,
                        ' about 6.06.
                        matchTerm = ((ArchiveMatches * (page_diff * 1.2)) / (ageYears + 1)) / 33
                        If matchTerm > 12 Then matchTerm = 12
                        ' A 7:5 weighted average of the two terms. With ageTerm 5.44 and matchTerm
                        ' 6.06 it gives (38.08 + 30.3) / 12, about 5.70.
                        ArchiveScore = ((ageTerm * 7) + (matchTerm * 5)) / 12
                        If ArchiveScore > 12 Then ArchiveScore = 12
                    Else
                        ' Example: 50 matches with page_diff 2 give 50 * 2.4 / 33, about 3.64.
                        matchTerm = (ArchiveMatches * (page_diff * 1.2)) / 33
                        If matchTerm > 12 Then matchTerm = 12
                        ArchiveScore = matchTerm
                        If ArchiveScore > 12 Then ArchiveScore = 12
                    End If
                    MatchScore = matchTerm 'for the purpose of normalization, set the current
                    NormalizedScore = ArchiveScore
                    ' CInt rounds halves to even, so page_diff 5 with ageYears 1 gives 2.5, which
                    ' becomes 2. In the no-year branch ageYears is 0, so the value equals
                    ' page_diff.
                    ArchivePagesPerYear = CInt(page_diff / (ageYears + 1))     'dpage
                End If
            Else    'no matches
                ArchiveMatches = 0
                Exit Sub
            End If
        Else
            ArchiveMatches = -2   'cancelled, timed out or failed
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Returns the URL of the first link flagged IsContent, which ExtractLinks sets for meta
    ''' refresh targets. Returns "" when there is none or when the array is empty.
    ''' </summary>
    Private Function GetFirstContentLink(ByVal links() As modMAIN.PageLink) As String
        Dim contentLink As String = ""
        For i = 0 To UBound(links)
            If links(i).IsContent = True Then
                contentLink = links(i).Url
                Exit For
            End If
        Next i
        Return contentLink
    End Function
    ''' <summary>
    ''' Collects source URLs in page order into 13 slots. The count is checked only after storing,
    ''' so at most 13 are kept. With no sources, ReDim to -1 yields a zero-length array.
    ''' </summary>
    Private Function GetSourceLinks(ByVal links() As modMAIN.PageLink) As String()
        Dim sources(12) As String
        Dim i As Integer
        Dim currentIndex As Integer
        For i = 0 To UBound(links)
            If links(i).IsSource = True Then
                currentIndex = currentIndex + 1
                sources(currentIndex - 1) = links(i).Url
                If currentIndex > 12 Then Exit For
            End If
        Next i
        ReDim Preserve sources(currentIndex - 1)
        Return sources
    End Function
    Private Function NormalizeUrl(ByVal url As String) As String
        Dim result As String = url
        If url.StartsWith("http://") Then result = Mid(url, 8)
        result = result.Trim
        result = result.Trim("/"c).Trim.ToLower
        Return result
    End Function
    Private Function StripWwwPrefix(ByVal url As String) As String
        Dim result As String = url
        If url.ToLower.StartsWith("www2.") Then
            result = Mid(url, 6)
        ElseIf url.ToLower.StartsWith("www.") Then
            result = Mid(url, 5)
        End If
        Return result
    End Function
    ''' <summary>
    ''' For a, meta and frame tags, the first usable href, refresh content or src attribute becomes
    ''' the tag's URL. For img tags only the alt text is read, and it replaces the Text of the
    ''' previously kept link. The attributes arrive lowercased from ParseHtmlTags, which the
    ''' lowercase name checks and the scheme regex depend on. At most 3001 links fit in the array. A
    ''' page that yields more raises an index error.
    ''' </summary>
    Private Function ExtractLinks(ByVal html As String, ByVal domain As String) As modMAIN.PageLink()

        Dim tagName As String, icount As Integer
        Dim attr As String = ""
        Dim isContent As Boolean
        Dim isSource As Boolean
        Dim links() As modMAIN.PageLink = New modMAIN.PageLink(3000) {}
        Dim annot_text As String
        Dim tags() As HTMLTagList
        Dim i As Integer
        Dim linkCount As Integer
        ' expectUrl, expectCount and prevAttr are not reset between tags, so a pending expectation
        ' can carry into the next tag.
        Dim expectUrl As Boolean, expectCount As Integer
        Dim prevAttr As String = ""

        If html.Trim = "" Then ReDim links(0) : Return links
        tags = ParseHtmlTags(html)
        For i = 0 To UBound(tags)
            tagName = tags(i).Name.Replace("<", "").Replace(">", "").Trim
            isSource = False
            isContent = False
            annot_text = ""
            If tagName = "a" Or tagName = "meta" Or tagName = "img" Or tagName = "frame" Then
                If tagName = "img" Then
                    For icount = 0 To UBound(tags(i).Attributes)
                        attr = tags(i).Attributes(icount).Trim
                        ' Mid from 6 skips the five characters of alt=" and then removes the
                        ' quotes.
                        If attr.StartsWith("alt=") Then annot_text = Mid(attr, 6).Replace("""", "")
                    Next icount
                Else
                    For icount = 0 To UBound(tags(i).Attributes)
                        If expectUrl = True Then
                            expectCount = expectCount + 1
                            If expectCount > 2 Then expectUrl = False
                        End If
                        attr = tags(i).Attributes(icount).Trim
                        If (attr.StartsWith("href") Or attr.StartsWith("content") Or attr.StartsWith("src") Or _
                           (expectUrl = True And prevAttr = "=")) AndAlso Len(attr) > 8 Then
                            If attr.StartsWith("href") Or attr.StartsWith("content") Or attr.StartsWith("src") Then
                                If attr.StartsWith("href") Then
                                    ' Quoted values keep the closing quote that ParseHtmlTags
                                    ' appends. href="abc" has the quote at character 6, so the URL
                                    ' starts at character 7 and the trailing quote is removed.
                                    If Mid(attr, 6, 1) = """" Then
                                        links(linkCount).Url = Mid(attr, 7).Replace("""", "").Trim
                                    Else
                                        links(linkCount).Url = Mid(attr, 6).Trim
                                    End If
                                ElseIf attr.StartsWith("content") And prevAttr.EndsWith("""refresh""") Then
                                    If Mid(attr, 12, 4) = "url=" Then
                                        links(linkCount).Url = Mid(attr, 16).Replace("""", "").Trim
                                    End If
                                    If Mid(attr, 13, 4) = "url=" Then
                                        links(linkCount).Url = Mid(attr, 17).Replace("""", "").Trim
                                    End If
                                ElseIf attr.StartsWith("src") Then
                                    If Mid(attr, 5, 1) = """" Then
                                        links(linkCount).Url = Mid(attr, 6).Replace("""", "").Trim
                                    Else
                                        links(linkCount).Url = Mid(attr, 5).Trim
                                    End If
                                End If
                                If attr.StartsWith("content") Then isContent = True
                                ' The first URL-bearing attribute ends the scan of this tag. Only
                                ' a src attribute marks the link as a source.
                                If Not attr.StartsWith("src") Then Exit For
                                isSource = True
                                Exit For
                            Else
                                ' This path runs when the attribute follows a bare href or url
                                ' name and an "=" within the next two attributes. Because the
                                ' attribute starts with none of the three names, neither flag can
                                ' be set here.
                                If Mid(attr, 3, 4) = "url=" Then
                                    links(linkCount).Url = Mid(attr, 7).Replace("""", "").Trim
                                Else
                                    links(linkCount).Url = attr.Replace("""", "").Trim
                                End If
                                If attr.StartsWith("content") Then isContent = True
                                If Not attr.StartsWith("src") Then Exit For
                                isSource = True
                                Exit For
                            End If
                        ElseIf attr.StartsWith("href") Or attr.StartsWith("url") Then
                            expectUrl = True : expectCount = 0
                        End If
                        prevAttr = attr
                    Next icount
                End If
                If links(linkCount).Url <> "" Then

                    ' javascript links, fragment-only links and .msi, .exe and .zip downloads are
                    ' dropped. Their URL stays in the slot and is not counted.
                    If Not links(linkCount).Url.StartsWith("javascript") And Not links(linkCount).Url.StartsWith("#") And _
                        Not links(linkCount).Url.EndsWith(".msi") And Not links(linkCount).Url.EndsWith(".exe") And Not links(linkCount).Url.EndsWith(".zip") Then
                        If Not System.Text.RegularExpressions.Regex.IsMatch(links(linkCount).Url, "^[a-z][a-z0-9+.-]*:") Then
                            If links(linkCount).Url.StartsWith("/") Then
                                links(linkCount).Url = "http://" & domain & links(linkCount).Url
                            Else
                                links(linkCount).Url = "http://" & domain & "/" & links(linkCount).Url
                            End If
                        End If
                        ' The link text is the text that ParseHtmlTags paired with this tag.
                        links(linkCount).Text = tags(i).Text
                        links(linkCount).IsContent = isContent
                        links(linkCount).IsSource = isSource
                        linkCount = linkCount + 1
                    End If  'javascript
                ElseIf annot_text <> "" And linkCount > 0 Then
                    links(linkCount - 1).Text = annot_text
                End If
            End If
        Next i
        ' Empty or blank html returns one blank entry, but html with no usable links returns a
        ' zero-length array.
        linkCount = linkCount - 1
        ReDim Preserve links(linkCount)

        Return links
    End Function
    ''' <summary>
    ''' Each tag's name is its lowercase text up to the first space, closed with "&gt;", so "&lt;A
    ''' HREF=x&gt;" is named "&lt;a&gt;". Spaces outside quotes are dropped rather than splitting,
    ''' so href = "x" becomes the single attribute href="x". A quoted value ends an attribute, and
    ''' so does "&gt;". Empty html returns one blank tag, and html with no tags returns a
    ''' zero-length array.
    ''' </summary>
    Private Function ParseHtmlTags(ByVal html As String) As HTMLTagList()
        Dim tagText As String, inQuotes As Boolean
        Dim i As Integer
        Dim textMatch As System.Text.RegularExpressions.Match, readyfortext As Boolean
        Dim charb As Char, token As String = ""
        Dim tagMatches As System.Text.RegularExpressions.MatchCollection
        Dim tags() As HTMLTagList
        Dim tagCount As Integer, attrCount As Integer, textIndex As Integer
        ' Room for 601 attributes per tag; the tag array is sized to the tags found.
        Const MaxAttributes As Integer = 600
        Dim tagAttributes(MaxAttributes) As String
        If html.Trim = "" Then ReDim tags(0) : Return tags
        tagMatches = System.Text.RegularExpressions.Regex.Matches(html, "<[^>]*>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        ReDim tags(tagMatches.Count)
        Dim tagtxttag As System.Text.RegularExpressions.MatchCollection
        tagtxttag = System.Text.RegularExpressions.Regex.Matches(html, ">[^<]*<", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        For Each tagMatch As System.Text.RegularExpressions.Match In tagMatches
            tagText = tagMatch.Value.ToLower
            'extract <x   ... >
            token = ""
            For i = 1 To Len(tagText)
                charb = Mid(tagText, i, 1)
                If charb = " " Then Exit For
                token = token & charb
            Next i
            ' Takes the text after the name and its following space. For a tag with no attributes,
            ' such as "<br>", this is empty.
            tagText = Mid(tagMatch.Value.ToLower, Len(token) + 2)


            If Not token.EndsWith(">") Then token = token & ">"
            tags(tagCount).Name = token
            token = ""
            inQuotes = False
            readyfortext = False
            ReDim tagAttributes(MaxAttributes)
            attrCount = 0
            For i = 1 To Len(tagText)
                charb = Mid(tagText, i, 1)
                If charb <> " " And charb <> """" And charb <> ">" Then
                    token = token & charb
                ElseIf charb = """" Or charb = " " Then
                    If charb = """" Then
                        If inQuotes = True Then readyfortext = True
                        inQuotes = Not inQuotes
                    End If
                    If inQuotes = True Then token = token & charb
                    If readyfortext Then
                        ' A quoted value is stored with its closing quote added back. For example,
                        ' the input href="abc" is stored as href="abc", which ExtractLinks relies
                        ' on when it locates the value.
                        If token.Trim <> "" Then tagAttributes(attrCount) = token & """" : attrCount = attrCount + 1
                        token = ""
                        readyfortext = False
                    End If
                Else
                    'breaks
                    If token.Trim <> "" Then tagAttributes(attrCount) = token : attrCount = attrCount + 1
                    token = ""
                End If
            Next i
            attrCount = attrCount - 1
            ReDim Preserve tagAttributes(attrCount)
            tags(tagCount).Attributes = tagAttributes
            tagCount = tagCount + 1
        Next
        tagCount = tagCount - 1

        ' Text between tags is given to tags in match order, so the gap after the k-th tag goes to
        ' the k-th tag. Empty gaps still count as a gap. The loop stops at the last tag index.
        For Each textMatch In tagtxttag
            token = textMatch.Value.Replace("<", "").Replace(">", "").Trim
            tags(textIndex).Text = token
            textIndex = textIndex + 1
            If textIndex > tagCount Then Exit For
        Next
        ReDim Preserve tags(tagCount)
        Return tags
    End Function
    Private Function ResolveIpAddress(ByVal domainName As String) As String
        Try
            Dim hostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(domainName.Trim.ToLower)
            Dim address As String = hostEntry.AddressList.First(Function(ip) ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork).ToString
            Return address
        Catch ex As Exception
            Try
                Dim hostEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry("www." & domainName.Trim.ToLower)
                Dim address As String = hostEntry.AddressList.First(Function(ip) ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork).ToString
                Return address
            Catch ex2 As Exception
                Return ""
            End Try
        End Try
    End Function

    Private Function IpToNumber(ByVal ipAddress As String) As Long  'converts 1.2.3.4 to a larger decimal number
        If ipAddress = "" Then Return 0
        Dim octets(3) As Long
        Dim parts() As String, i As Integer
        Dim separators() As Char = New Char() {"."c}
        parts = ipAddress.Split(separators)
        For i = 0 To 3
            octets(i) = Val(parts(i))
        Next i
        Return 16777216 * octets(0) + 65536 * octets(1) + 256 * octets(2) + octets(3)
    End Function
    Private Function UrlToBareDomain(ByVal url As String) As String
        If url = "" Then Return ""
        Dim host As String = UrlToHost(url)
        If host.StartsWith("www.") Then host = Mid(host, 5)
        Return host
    End Function
    Private Function UrlToHost(ByVal url As String) As String 'assumes already url with http://
        If url = "" Then Return ""
        url = url.Trim.Trim("/"c)
        Dim currentcharb As Char, urlmodif As String
        Dim position As Integer
        If url.StartsWith("http://") Then url = Mid(url, 8)
        urlmodif = url
        For position = 1 To Len(urlmodif)
            currentcharb = Mid(urlmodif, position, 1)
            If currentcharb = "/" Then urlmodif = Microsoft.VisualBasic.Left(urlmodif, position - 1) : Exit For
        Next
        Return urlmodif
    End Function

    Private Function CountSlashes(ByVal url As String) As Integer
        url = url.Trim.Trim("/"c)
        Dim currentcharb As Char, urlmodif As String
        Dim position As Integer, numslashcount As Integer
        urlmodif = url
        For position = Len(urlmodif) To 1 Step -1
            currentcharb = Mid(urlmodif, position, 1)
            If currentcharb = "/" Then numslashcount = numslashcount + 1
        Next
        Return numslashcount
    End Function
    ''' <summary>
    ''' Returns the text after the last dot if it is at least two characters long. "example.co.uk"
    ''' gives "uk", while "a.b" and a name without a dot give "".
    ''' </summary>
    Private Function GetTopLevelDomain(ByVal domain As String) As String
        If domain = "" Then Return ""
        Dim tld As String = ""
        Dim domainText As String = domain.Trim.ToLower
        For position = Len(domainText) To 1 Step -1
            Dim currentchar As Char = Mid(domainText, position, 1)
            If currentchar = "." Then
                For tldPos = position + 1 To Len(domainText)
                    currentchar = Mid(domainText, tldPos, 1)
                    tld = tld & currentchar
                Next
                Exit For
            End If
        Next
        If Len(tld) > 1 Then Return tld Else Return ""
    End Function
    Private Function GetSecondLevelDomain(ByVal domain As String) As String
        Dim offset As Integer, charPos As Integer, numdots As Integer = 0, startsld As Integer
        Dim position As Integer, sld As String = ""
        Dim domainText As String = domain.Trim.ToLower
        Dim ch As Char
        For position = Len(domainText) To 1 Step -1
            ch = Mid(domainText, position, 1)
            If ch = "." Or position = 1 Then
                numdots = numdots + 1
                If numdots = 1 Then startsld = position
                If numdots = 2 Then
                    If position = 1 Then offset = 1
                    For charPos = position + 1 - offset To startsld - 1
                        ch = Mid(domainText, charPos, 1)
                        sld = sld & ch
                    Next
                    Exit For
                End If
            End If
        Next
        If Len(sld) > 1 Then Return sld Else Return ""
    End Function

    ''' <summary>
    ''' Parallel arrays: entry i of prefixes maps to entry i of prefixNames. Matching is
    ''' case-insensitive, the first match wins, and "" is returned when absent.
    ''' </summary>
    Private Function LookupPrefixName(ByVal prefix As String) As String
        Dim index As Integer
        For index = 0 To UBound(prefixes)
            If prefix.ToLower = prefixes(index).ToLower Then LookupPrefixName = prefixNames(index) : Exit Function
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Uses the same case-insensitive, first-match scheme as LookupPrefixName, over
    ''' secondarySuffixes and secondarySuffixNames.
    ''' </summary>
    Private Function LookupSecondarySuffixName(ByVal secondarySuffix As String) As String
        Dim index As Integer
        For index = 0 To UBound(secondarySuffixes)
            If secondarySuffix.ToLower = secondarySuffixes(index).ToLower Then LookupSecondarySuffixName = secondarySuffixNames(index) : Exit Function
        Next
        Return ""
    End Function
    ''' <summary>
    ''' Uses the same scheme over suffixes and suffixNames.
    ''' </summary>
    Private Function LookupSuffixName(ByVal suffix As String) As String
        Dim index As Integer
        For index = 0 To UBound(suffixes)
            If suffix.ToLower = suffixes(index).ToLower Then Return suffixNames(index)
        Next
        Return ""
    End Function

    Private Function LookupIpRange(ByVal ipNumber As Long) As String
        Dim rangeIndex As Integer
        For rangeIndex = 0 To RecordCount
            If ipNumber >= IpRanges(rangeIndex).RangeStart And ipNumber <= IpRanges(rangeIndex).RangeEnd Then
                LookupIpRange = IpRanges(rangeIndex).Country.ToLower
                Exit Function
            End If
        Next
        Return ""
    End Function
#Region "Unused Subs"
    Private Sub Assessment_Unused1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Assessment_Unused2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Assessment_Unused3(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Assessment_Unused4(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Assessment_Unused5(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Assessment_Unused6(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region
End Class
