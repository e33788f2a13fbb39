' Picks a language name for a block of text by scoring words from one or two chosen sentences
' against per-language word tables. DetectLanguage reads the shared Sentences array and selects
' the longest sentence whose average word length is plausible. When that sentence is short, it
' also takes the sentence that held the record before it. Each word of these sentences goes
' through 24 Is...Word checkers, and each checker looks up the lowercased word in a
' two-dimensional table binned by its first character. The language with the most hits wins, and
' an English result is then split into American or British by counting marker words over the whole
' text argument.
Partial Public Class Assessment

    ''' <summary>
    ''' Input for DetectLanguage, which must be filled before it is called: when Nothing, the result
    ''' is "", and empty entries are skipped. Earlier entries win ties on length, so order matters.
    ''' </summary>
    Public Sentences() As String

    ''' <summary>
    ''' Returns a language name, "" when Sentences is Nothing or no word was checked, "Unable to
    ''' establish language" when no sentence qualifies, and "Uncertain" when all sentences together
    ''' hold fewer than 24 words. The text argument is used only for the final American/British
    ''' split.
    ''' </summary>
    Private Function DetectLanguage(ByVal text As String) As String
        Dim bestCount As Integer = 0
        Dim totalWords As Integer = 0
        Dim bestLanguage As Integer = 0
        Dim secondBestIndex As Integer = 0
        Dim secondBestWords As String() = Nothing
        Dim bestPoints As Integer = 0
        If Sentences Is Nothing Then
            Return ""
        End If
        Dim checkedWords As Integer = 0
        ' One tally per checker, 0 to 23, in the same order as the Select Case that turns the
        ' winning index into a name.
        Dim counts(23) As Integer
        Dim languageName As String = ""
        Dim averageWordLength As Integer = 0
        Dim wordCount As Integer = 0
        Dim secondBestPoints As Integer = 0
        Dim bestWords(0) As String, secondBestUpper As Integer
        Dim bestUpper As Integer
        Dim word As String
        ' -1 means no sentence has qualified yet; it is also copied into secondBestIndex the first
        ' time a sentence qualifies.
        Dim bestIndex As Integer = -1
        Dim startIndex As Integer = 0
        For sentenceIndex = startIndex To Microsoft.VisualBasic.UBound(Sentences)
            ' Empty sentences are skipped before splitting and add nothing to totalWords.
            If Sentences(sentenceIndex) = "" Then GoTo NextSentence
            Dim sentenceWords As String() = Nothing
            sentenceWords = SplitWords(Sentences(sentenceIndex))
            ' Counts every word of every non-empty sentence, whether or not the sentence later
            ' qualifies; only this total feeds the "Uncertain" check.
            totalWords += sentenceWords.Length
            averageWordLength = 0
            wordCount = 0
            For wordIndex = 0 To Microsoft.VisualBasic.UBound(sentenceWords)
                word = sentenceWords(wordIndex)
                Dim wordValue As Integer
                ' Only words whose first character code is above 64 ('@') reach Val, so words led
                ' by digits, punctuation or spaces get -1 and are left out of the average. Val of
                ' a word that starts with a letter reads no number and gives 0, so such words are
                ' counted.
                If Microsoft.VisualBasic.AscW(Microsoft.VisualBasic.Left(word, 1)) > 64 Then
                    wordValue = CInt(Microsoft.VisualBasic.Val(word))
                Else
                    wordValue = -1
                End If
                If wordValue = 0 Then
                    averageWordLength += Len(sentenceWords(wordIndex))
                    wordCount += 1
                End If
            Next wordIndex
            ' CInt rounds halves to even, so lengths totalling 27 over 6 words (4.5) give 4, while
            ' 33 over 6 (5.5) give 6.
            If wordCount > 0 Then averageWordLength = CInt(averageWordLength / wordCount)
            ' A sentence qualifies only if it is strictly longer in characters than the current
            ' best and its rounded average word length is from 4 to 11. An equally long later
            ' sentence never displaces an earlier one.
            If Len(Sentences(sentenceIndex)) > bestPoints And averageWordLength > 3 And averageWordLength < 12 Then
                ' The former best becomes second best, so second best is the previous record
                ' holder, not the second-longest sentence. For qualifying lengths 50, 80, 70 in
                ' that order, the best is the 80 and the second is the 50; the 70 is never
                ' recorded.
                secondBestPoints = bestPoints
                secondBestIndex = bestIndex
                bestPoints = Len(Sentences(sentenceIndex))
                bestIndex = sentenceIndex
            End If
NextSentence: Next sentenceIndex
        ' Reached when every sentence was empty or failed the length and average-word-length test.
        If bestIndex = -1 Then
            Return "Unable to establish language"
        End If
        bestWords =
            SplitWords(Sentences(bestIndex))
        ' UBound is capped at 60, so at most 61 words of the best sentence are scored.
        bestUpper = UBound(bestWords)
        If bestUpper > 60 Then bestUpper = 60
        ' The second sentence is loaded only when one exists and the best one has fewer than 25
        ' words, to give short samples more material.
        If secondBestIndex > -1 Then
            If bestUpper < 24 Then
                secondBestWords = SplitWords(Sentences(secondBestIndex))
                secondBestUpper = UBound(secondBestWords)
                If secondBestUpper > 60 Then secondBestUpper = 60
            End If
        End If
        ' Checked only after sentence selection, so this result needs at least one qualifying
        ' sentence. It uses the word total over all sentences, not over the chosen ones.
        If totalWords < 24 Then Return "Uncertain"
        ' Every word is tested against all 24 checkers independently. A word present in several
        ' tables adds one to each of those tallies.
        For wordIndex = 0 To bestUpper
            checkedWords += 1
            If IsEnglishWord(bestWords(wordIndex)) Then
                counts(0) += 1
            End If
            If IsAmericanWord(bestWords(wordIndex)) Then
                counts(1) += 1
            End If
            If IsBritishWord(bestWords(wordIndex)) Then
                counts(2) += 1
            End If
            If IsAfrikaansWord(bestWords(wordIndex)) Then
                counts(3) += 1
            End If
            If IsCroatianWord(bestWords(wordIndex)) Then
                counts(4) += 1
            End If
            If IsCzechWord(bestWords(wordIndex)) Then
                counts(5) += 1
            End If
            If IsDanishWord(bestWords(wordIndex)) Then
                counts(6) += 1
            End If
            If IsDutchWord(bestWords(wordIndex)) Then
                counts(7) += 1
            End If
            If IsFinnishWord(bestWords(wordIndex)) Then
                counts(8) += 1
            End If
            If IsFrenchWord(bestWords(wordIndex)) Then
                counts(9) += 1
            End If
            If IsGermanWord(bestWords(wordIndex)) Then
                counts(10) += 1
            End If
            If IsHungarianWord(bestWords(wordIndex)) Then
                counts(11) += 1
            End If
            If IsItalianWord(bestWords(wordIndex)) Then
                counts(12) += 1
            End If
            If IsNorwegianWord(bestWords(wordIndex)) Then
                counts(13) += 1
            End If
            If IsPolishWord(bestWords(wordIndex)) Then
                counts(14) += 1
            End If
            If IsPortugueseWord(bestWords(wordIndex)) Then
                counts(15) += 1
            End If
            If IsSpanishWord(bestWords(wordIndex)) Then
                counts(16) += 1
            End If
            If IsSwedishWord(bestWords(wordIndex)) Then
                counts(17) += 1
            End If
            If IsTurkishWord(bestWords(wordIndex)) Then
                counts(18) += 1
            End If
            If IsRomanianWord(bestWords(wordIndex)) Then
                counts(19) += 1
            End If
            If IsSlovakianWord(bestWords(wordIndex)) Then
                counts(20) += 1
            End If
            If IsGaelicWord(bestWords(wordIndex)) Then
                counts(21) += 1
            End If
            If IsIndonesianWord(bestWords(wordIndex)) Then
                counts(22) += 1
            End If
            If IsMalayWord(bestWords(wordIndex)) Then
                counts(23) += 1
            End If
        Next wordIndex
        ' secondBestUpper stays 0 when no second sentence was loaded. Because the test is > 0, a
        ' one-word second sentence is skipped too.
        If secondBestUpper > 0 Then
            For wordIndex = 0 To secondBestUpper
                checkedWords += 1
                If IsEnglishWord(secondBestWords(wordIndex)) Then
                    counts(0) += 1
                End If
                If IsAmericanWord(secondBestWords(wordIndex)) Then
                    counts(1) += 1
                End If
                If IsBritishWord(secondBestWords(wordIndex)) Then
                    counts(2) += 1
                End If
                If IsAfrikaansWord(secondBestWords(wordIndex)) Then
                    counts(3) += 1
                End If
                If IsCroatianWord(secondBestWords(wordIndex)) Then
                    counts(4) += 1
                End If
                If IsCzechWord(secondBestWords(wordIndex)) Then
                    counts(5) += 1
                End If
                If IsDanishWord(secondBestWords(wordIndex)) Then
                    counts(6) += 1
                End If
                If IsDutchWord(secondBestWords(wordIndex)) Then
                    counts(7) += 1
                End If
                If IsFinnishWord(secondBestWords(wordIndex)) Then
                    counts(8) += 1
                End If
                If IsFrenchWord(secondBestWords(wordIndex)) Then
                    counts(9) += 1
                End If
                If IsGermanWord(secondBestWords(wordIndex)) Then
                    counts(10) += 1
                End If
                If IsHungarianWord(secondBestWords(wordIndex)) Then
                    counts(11) += 1
                End If
                If IsItalianWord(secondBestWords(wordIndex)) Then
                    counts(12) += 1
                End If
                If IsNorwegianWord(secondBestWords(wordIndex)) Then
                    counts(13) += 1
                End If
                If IsPolishWord(secondBestWords(wordIndex)) Then
                    counts(14) += 1
                End If
                If IsPortugueseWord(secondBestWords(wordIndex)) Then
                    counts(15) += 1
                End If
                If IsSpanishWord(secondBestWords(wordIndex)) Then
                    counts(16) += 1
                End If
                If IsSwedishWord(secondBestWords(wordIndex)) Then
                    counts(17) += 1
                End If
                If IsTurkishWord(secondBestWords(wordIndex)) Then
                    counts(18) += 1
                End If
                If IsRomanianWord(secondBestWords(wordIndex)) Then
                    counts(19) += 1
                End If
                If IsSlovakianWord(secondBestWords(wordIndex)) Then
                    counts(20) += 1
                End If
                If IsGaelicWord(secondBestWords(wordIndex)) Then
                    counts(21) += 1
                End If
                If IsIndonesianWord(secondBestWords(wordIndex)) Then
                    counts(22) += 1
                End If
                If IsMalayWord(secondBestWords(wordIndex)) Then
                    counts(23) += 1
                End If
            Next wordIndex
        End If
        ' Strict > keeps the lowest index on ties. When nothing matched, bestLanguage stays 0, so
        ' zero hits still name "English" as long as some word was checked.
        For languageIndex = 0 To 23
            If counts(languageIndex) > bestCount Then
                bestCount = counts(languageIndex)
                bestLanguage = languageIndex
            End If
        Next languageIndex
        ' checkedWords is 0 only if the chosen sentence split into no words; the result is then
        ' "".
        If checkedWords > 0 Then
            Select Case bestLanguage
                Case 0 : languageName = "English"
                Case 1 : languageName = "English (American)"
                Case 2 : languageName = "English (British)"
                Case 3 : languageName = "Afrikaans"
                Case 4 : languageName = "Croatian"
                Case 5 : languageName = "Czech"
                Case 6 : languageName = "Danish"
                Case 7 : languageName = "Dutch"
                Case 8 : languageName = "Finnish"
                Case 9 : languageName = "French"
                Case 10 : languageName = "German"
                Case 11 : languageName = "Hungarian"
                Case 12 : languageName = "Italian"
                Case 13 : languageName = "Norwegian"
                Case 14 : languageName = "Polish"
                Case 15 : languageName = "Portuguese"
                Case 16 : languageName = "Spanish"
                Case 17 : languageName = "Swedish"
                Case 18 : languageName = "Turkish"
                Case 19 : languageName = "Romanian"
                Case 20 : languageName = "Slovakian"
                Case 21 : languageName = "Gaelic"
                Case 22 : languageName = "Indonesian"
                Case 23 : languageName = "Malay"
            End Select
        Else
            languageName = ""
        End If
        ' The English result is refined over the whole text argument rather than the chosen
        ' sentences, counting only the American and British tables.
        If languageName = "English" Then
            bestWords = Nothing
            counts = Nothing
            ' ReDim gives a fresh, zeroed tally array, so hits from the main scoring do not carry
            ' into the American/British comparison.
            ReDim counts(23)
            bestWords = SplitWords(text)
            ' An empty split leaves the name as plain "English".
            If bestWords.Length > 0 Then
                For wordIndex = 0 To UBound(bestWords)
                    If IsAmericanWord(bestWords(wordIndex)) Then
                        counts(1) += 1
                    End If
                    If IsBritishWord(bestWords(wordIndex)) Then
                        counts(2) += 1
                    End If
                Next
                ' Equal counts, including both zero, keep plain "English". For 3 American hits
                ' against 1 British, the loop below picks index 1, "English (American)".
                If counts(1) <> counts(2) Then
                    bestCount = 0
                    bestLanguage = 0
                    ' Since the two counts differ, the larger one is above 0 and replaces the
                    ' starting 0 under the strict >.
                    For languageIndex = 1 To 2
                        If counts(languageIndex) > bestCount Then
                            bestCount = counts(languageIndex)
                            bestLanguage = languageIndex
                        End If
                    Next languageIndex
                    Select Case bestLanguage
                        Case 0 : languageName = "English"
                        Case 1 : languageName = "English (American)"
                        Case 2 : languageName = "English (British)"
                    End Select
                End If
            End If
        End If
        Return languageName
    End Function

    ''' <summary>
    ''' Finds the word's bin by the code of its lowercased first character minus 97, so 'a' to 'z'
    ''' map to 0 to 25. Any other initial, including digits, punctuation and accented letters,
    ''' returns False.
    ''' </summary>
    Private Function IsEnglishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then Return False
        word = word.ToLower
        ' The inner bound is inclusive: every entry up to EnglishLetterCount of this bin is
        ' compared, and the scan stops at the first exact match with the lowercased word.
        For wordIndex = 0 To EnglishLetterCount(letterIndex)
            If word = BasicEnglishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Same a-to-z binning and inclusive scan as IsEnglishWord, over the American table.
    ''' </summary>
    Private Function IsAmericanWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then Return False
        word = word.ToLower
        For wordIndex = 0 To AmericanLetterCount(letterIndex)
            If word = BasicEnglishWordsAmerican(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Same a-to-z binning and inclusive scan as IsEnglishWord, over the British table; the extra
    ''' ToLower does not change the result.
    ''' </summary>
    Private Function IsBritishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1).ToLower) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then Return False
        word = word.ToLower
        For wordIndex = 0 To BritishLetterCount(letterIndex)
            If word = BasicEnglishWordsBritish(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Accepts accented initials as well as a to z. A lowercased initial with code c above 'z' goes
    ''' to bin c − 223.
    ''' </summary>
    Private Function IsAfrikaansWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        ' Codes 123 to 222 become negative and are rejected below. For 'é' (code 233), 136 becomes
        ' 10, and the bound of 36 admits codes up to 259.
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        ' A word is found only if it was stored in the bin this arithmetic yields for its initial;
        ' the count bound is inclusive.
        For wordIndex = 0 To AfrikaansLetterCount(letterIndex)
            If word = BasicAfrikaansWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Same extended binning as IsAfrikaansWord with bound 36, over the Croatian table.
    ''' </summary>
    Private Function IsCroatianWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To CroatianLetterCount(letterIndex)
            If word = BasicCroatianWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Same extended binning as IsAfrikaansWord with bound 36, over the Czech table.
    ''' </summary>
    Private Function IsCzechWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To CzechLetterCount(letterIndex)
            If word = BasicCzechWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with a wider bound of 57, so initials with codes up to 280 are looked up.
    ''' </summary>
    Private Function IsDanishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To DanishLetterCount(letterIndex)
            If word = BasicDanishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 30, so accented initials are admitted only up to code 253.
    ''' </summary>
    Private Function IsDutchWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 30 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To DutchLetterCount(letterIndex)
            If word = BasicDutchWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 57 (codes up to 280), over the Finnish table.
    ''' </summary>
    Private Function IsFinnishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To FinnishLetterCount(letterIndex)
            If word = BasicFinnishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 36 (codes up to 259), over the French table.
    ''' </summary>
    Private Function IsFrenchWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To FrenchLetterCount(letterIndex)
            If word = BasicFrenchWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 36 (codes up to 259), over the German table.
    ''' </summary>
    Private Function IsGermanWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To GermanLetterCount(letterIndex)
            If word = BasicGermanWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 36 (codes up to 259), over the Hungarian table.
    ''' </summary>
    Private Function IsHungarianWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To HungarianLetterCount(letterIndex)
            If word = BasicHungarianWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 27, so only initials with codes 223 to 250 are admitted beyond a
    ''' to z.
    ''' </summary>
    Private Function IsItalianWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 27 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To ItalianLetterCount(letterIndex)
            If word = BasicItalianWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 57 (codes up to 280), over the Norwegian table.
    ''' </summary>
    Private Function IsNorwegianWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To NorwegianLetterCount(letterIndex)
            If word = BasicNorwegianWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 36 (codes up to 259), over the Polish table.
    ''' </summary>
    Private Function IsPolishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To PolishLetterCount(letterIndex)
            If word = BasicPolishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 27 (codes up to 250), over the Portuguese table.
    ''' </summary>
    Private Function IsPortugueseWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 27 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To PortugueseLetterCount(letterIndex)
            If word = BasicPortugueseWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 27 (codes up to 250), over the Spanish table.
    ''' </summary>
    Private Function IsSpanishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 27 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To SpanishLetterCount(letterIndex)
            If word = BasicSpanishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 57 (codes up to 280), over the Swedish table.
    ''' </summary>
    Private Function IsSwedishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To SwedishLetterCount(letterIndex)
            If word = BasicSwedishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 36 (codes up to 259), over the Turkish table.
    ''' </summary>
    Private Function IsTurkishWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 36 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To TurkishLetterCount(letterIndex)
            If word = BasicTurkishWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Extended binning with bound 57 (codes up to 280), over the Romanian table.
    ''' </summary>
    Private Function IsRomanianWord(ByVal word As String) As Boolean
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        For wordIndex = 0 To RomanianLetterCount(letterIndex)
            If word = BasicRomanianWords(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

    ''' <summary>
    ''' Delegates to IsInLetterBins, so the bound of 57 applies.
    ''' </summary>
    Private Function IsSlovakianWord(ByVal word As String) As Boolean
        Return IsInLetterBins(word, SlovakianLetterCount, BasicSlovakianWords)
    End Function

    ''' <summary>
    ''' Delegates to IsInLetterBins with the Gaelic count array and table.
    ''' </summary>
    Private Function IsGaelicWord(ByVal word As String) As Boolean
        Return IsInLetterBins(word, GaelicLetterCount, BasicGaelicWords)
    End Function

    ''' <summary>
    ''' Delegates to IsInLetterBins with the Indonesian count array and table.
    ''' </summary>
    Private Function IsIndonesianWord(ByVal word As String) As Boolean
        Return IsInLetterBins(word, IndonesianLetterCount, BasicIndonesianWords)
    End Function

    ''' <summary>
    ''' Delegates to IsInLetterBins with the Malay count array and table.
    ''' </summary>
    Private Function IsMalayWord(ByVal word As String) As Boolean
        Return IsInLetterBins(word, MalayLetterCount, BasicMalayWords)
    End Function

    ''' <summary>
    ''' The checker of the lists whose Sort routines bin 58 initials (first bound 57), as the
    ''' Danish one does: the word is looked for in the bin of its initial.
    ''' </summary>
    Private Function IsInLetterBins(ByVal word As String, ByVal letterCounts() As Integer, ByVal bins(,) As String) As Boolean
        ' 'a' gives 0 and 'z' gives 25; anything lowercased below 'a' gives a negative value and
        ' is rejected at once.
        Dim letterIndex As Integer = AscW(Microsoft.VisualBasic.Left(word.ToLower, 1)) - 97
        If letterIndex < 0 Then Return False
        ' Maps an initial with code c above 'z' to c − 223, so 'ü' (252) becomes 29. Codes 123 to
        ' 222 come out negative and fail the check two steps on.
        If letterIndex > 25 Then letterIndex -= 126
        If letterIndex > 57 Then Return False
        If letterIndex < 0 Then Return False
        word = word.ToLower
        ' letterCounts must have an entry for each admitted bin, and its value is the last index
        ' scanned in that bin, inclusive.
        For wordIndex = 0 To letterCounts(letterIndex)
            If word = bins(letterIndex, wordIndex) Then Return True
        Next wordIndex
        Return False
    End Function

End Class
