Module modLanguages

    ''' <summary>
    ''' This is the highest bin index SortEnglishWords filled. It stays 0 before sorting or for an
    ''' empty list.
    ''' </summary>
    Public EnglishMaxLetter As Integer   'max letter

    ''' <summary>
    ''' This is the flat list LoadEnglishDictionary fills. Upper bound 90000 gives 90001 slots, the
    ''' most lines a load can keep. After binning it is a one-slot array.
    ''' </summary>
    Public EnglishWordList(90000) As String ' dictionary

    ''' <summary>
    ''' After the ENA lines it also receives every English word, and both share the 90001 slots.
    ''' </summary>
    Public AmericanWordList(90000) As String ' dictionary

    ''' <summary>
    ''' After the ENB lines it also receives every English word, and both share the 90001 slots.
    ''' </summary>
    Public BritishWordList(90000) As String ' dictionary

    Public AfrikaansWordList(90000) As String ' dictionary

    Public CroatianWordList(90000) As String ' dictionary

    Public CzechWordList(90000) As String ' dictionary

    Public DanishWordList(90000) As String ' dictionary

    Public DutchWordList(90000) As String ' dictionary

    Public FinnishWordList(90000) As String ' dictionary

    Public FrenchWordList(90000) As String ' dictionary

    Public GermanWordList(90000) As String ' dictionary

    Public HungarianWordList(90000) As String ' dictionary

    Public ItalianWordList(90000) As String ' dictionary

    Public NorwegianWordList(90000) As String ' dictionary

    Public PolishWordList(90000) As String ' dictionary

    Public PortugueseWordList(90000) As String ' dictionary

    Public SpanishWordList(90000) As String ' dictionary

    Public SwedishWordList(90000) As String ' dictionary

    Public TurkishWordList(90000) As String ' dictionary

    Public RomanianWordList(90000) As String ' dictionary

    Public SlovakianWordList(90000) As String ' dictionary

    Public GaelicWordList(90000) As String ' dictionary

    Public IndonesianWordList(90000) As String ' dictionary

    Public MalayWordList(90000) As String ' dictionary

    ''' <summary>
    ''' SortEnglishWords replaces this with ReDim. The first index is the letter bin and the second
    ''' is the position in that bin.
    ''' </summary>
    Public BasicEnglishWords(39, 1) As String

    ''' <summary>
    ''' This holds words per bin for 58 bins (0 to 57). SortEnglishWords clears it before it counts,
    ''' so the word lists can be loaded again in one session.
    ''' </summary>
    Public EnglishLetterCount(57) As Integer

    Public BasicEnglishWordsAmerican(39, 1) As String

    Public AmericanMaxLetter As Integer ' max letter

    Public AmericanLetterCount(57) As Integer

    Public BasicEnglishWordsBritish(39, 1) As String

    Public BritishMaxLetter As Integer ' max letter

    Public BritishLetterCount(57) As Integer

    Public BasicAfrikaansWords(39, 1) As String

    Public AfrikaansMaxLetter As Integer ' max letter

    Public AfrikaansLetterCount(57) As Integer

    Public BasicCroatianWords(39, 1) As String

    Public CroatianMaxLetter As Integer 'max letter

    Public CroatianLetterCount(57) As Integer

    Public BasicCzechWords(39, 1) As String

    Public CzechMaxLetter As Integer  ' max letter

    Public CzechLetterCount(57) As Integer

    Public BasicDanishWords(39, 1) As String

    Public DanishMaxLetter As Integer ' max letter

    Public DanishLetterCount(57) As Integer

    Public BasicDutchWords(39, 1) As String

    Public DutchMaxLetter As Integer ' max letter

    Public DutchLetterCount(57) As Integer

    Public BasicFinnishWords(39, 1) As String

    Public FinnishMaxLetter As Integer ' max letter

    Public FinnishLetterCount(57) As Integer

    Public BasicFrenchWords(39, 1) As String

    Public FrenchMaxLetter As Integer ' max letter

    Public FrenchLetterCount(57) As Integer

    Public BasicGermanWords(39, 1) As String

    Public GermanMaxLetter As Integer ' max letter

    Public GermanLetterCount(57) As Integer

    Public BasicHungarianWords(39, 1) As String

    Public HungarianMaxLetter As Integer ' max letter

    Public HungarianLetterCount(57) As Integer

    Public BasicItalianWords(39, 1) As String

    Public ItalianMaxLetter As Integer ' max letter

    Public ItalianLetterCount(57) As Integer

    Public BasicNorwegianWords(39, 1) As String

    Public NorwegianMaxLetter As Integer ' max letter

    Public NorwegianLetterCount(57) As Integer

    Public BasicPolishWords(39, 1) As String

    Public PolishMaxLetter As Integer ' max letter

    Public PolishLetterCount(57) As Integer

    Public BasicPortugueseWords(39, 1) As String

    Public PortugueseMaxLetter As Integer ' max letter

    Public PortugueseLetterCount(57) As Integer

    Public BasicSpanishWords(39, 1) As String

    Public SpanishMaxLetter As Integer ' max letter

    Public SpanishLetterCount(57) As Integer

    Public BasicSwedishWords(39, 1) As String

    Public SwedishMaxLetter As Integer ' max letter

    Public SwedishLetterCount(57) As Integer

    Public BasicTurkishWords(39, 1) As String

    Public TurkishMaxLetter As Integer ' max letter

    Public TurkishLetterCount(57) As Integer

    Public BasicRomanianWords(39, 1) As String

    Public RomanianMaxLetter As Integer ' max letter

    Public RomanianLetterCount(57) As Integer

    Public BasicSlovakianWords(39, 1) As String

    Public SlovakianMaxLetter As Integer ' max letter

    Public SlovakianLetterCount(57) As Integer

    Public BasicGaelicWords(39, 1) As String

    Public GaelicMaxLetter As Integer ' max letter

    Public GaelicLetterCount(57) As Integer

    Public BasicIndonesianWords(39, 1) As String

    Public IndonesianMaxLetter As Integer ' max letter

    Public IndonesianLetterCount(57) As Integer

    Public BasicMalayWords(39, 1) As String

    Public MalayMaxLetter As Integer ' max letter

    Public MalayLetterCount(57) As Integer

    Public Sub LoadLanguages() ' Load all Languages
        ' Each Sort call replaces its flat list with a one-slot array, so after this block the
        ' words live only in the letter bins.
        If global_var_WordChecker_init = True Then
            ' American and British loading append every entry of EnglishWordList, so English must
            ' load first, and all three must load before SortEnglishWords, which replaces
            ' EnglishWordList with a one-slot array.
            LoadEnglishDictionary() ' Load the Eng dic file
            LoadAmericanDictionary() ' Load the Ena dic file
            LoadBritishDictionary() ' Load the Enb dic file
            'Arrange Ordering for Intellisense
            SortEnglishWords()
            ' EnglishWordList is already emptied here; the American and British lists carry their
            ' own copy of the English words from loading.
            SortAmericanWords()
            SortBritishWords()


            LoadAfrikaansDictionary() ' Load the Afrikaans dic file
            SortAfrikaansWords() ' Arrange Ordering for Intellisense
            LoadCroatianDictionary() ' Load the Croatian dic file
            SortCroatianWords() ' Arrange Ordering for Intellisense
            LoadCzechDictionary() ' Load the Czech dic file
            SortCzechWords() ' Arrange Ordering for Intellisense
            LoadDanishDictionary() ' Load the Danish dic file
            SortDanishWords() ' Arrange Ordering for Intellisense
            LoadDutchDictionary() ' Load the Dutch dic file
            SortDutchWords() ' Arrange Ordering for Intellisense
            LoadFinnishDictionary() ' Load the Finnish dic file
            SortFinnishWords() ' Arrange Ordering for Intellisense
            LoadFrenchDictionary() ' Load the French dic file
            SortFrenchWords() ' Arrange Ordering for Intellisense
            LoadGermanDictionary() ' Load the German dic file
            SortGermanWords() ' Arrange Ordering for Intellisense
            LoadHungarianDictionary() ' Load the Hungarian dic file
            SortHungarianWords() ' Arrange Ordering for Intellisense
            LoadItalianDictionary() ' Load the Italian dic file
            SortItalianWords() ' Arrange Ordering for Intellisense
            LoadNorwegianDictionary() ' Load the Norwegian dic file
            SortNorwegianWords() ' Arrange Ordering for Intellisense
            LoadPolishDictionary() ' Load the Polish dic file
            SortPolishWords() ' Arrange Ordering for Intellisense

            LoadPortugueseDictionary() ' Load the Portuguese dic file
            SortPortugueseWords() ' Arrange Ordering for Intellisense
            LoadSpanishDictionary() ' Load the Spanish dic file
            SortSpanishWords() ' Arrange Ordering for Intellisense
            LoadSwedishDictionary() ' Load the Swedish dic file
            SortSwedishWords() ' Arrange Ordering for Intellisense
            LoadTurkishDictionary() ' Load the Turkish dic file

            SortTurkishWords() ' Arrange Ordering for Intellisense
            LoadRomanianDictionary() ' Load the Romanian dic file
            SortRomanianWords() ' Arrange Ordering for Intellisense
            LoadSlovakianDictionary() ' Load the Slovakian dic file
            SortSlovakianWords() ' Arrange Ordering for Intellisense
            LoadGaelicDictionary() ' Load the Gaelic dic file
            SortGaelicWords() ' Arrange Ordering for Intellisense
            LoadIndonesianDictionary() ' Load the Indonesian dic file
            SortIndonesianWords() ' Arrange Ordering for Intellisense
            LoadMalayDictionary() ' Load the Malay dic file
            SortMalayWords() ' Arrange Ordering for Intellisense
        Else ' if wordchecker is not initialized, empty the Arrays to free up memory

            ' These become one-slot arrays holding Nothing, not zero-length arrays. The Basic
            ' bins, letter counts and max letters keep whatever they held.
            EnglishWordList = New String(0) {}
            AmericanWordList = New String(0) {}
            BritishWordList = New String(0) {}
            AfrikaansWordList = New String(0) {}
            CroatianWordList = New String(0) {}
            CzechWordList = New String(0) {}
            DanishWordList = New String(0) {}
            DutchWordList = New String(0) {}
            FinnishWordList = New String(0) {}
            FrenchWordList = New String(0) {}
            GermanWordList = New String(0) {}
            HungarianWordList = New String(0) {}
            ItalianWordList = New String(0) {}
            NorwegianWordList = New String(0) {}
            PolishWordList = New String(0) {}
            PortugueseWordList = New String(0) {}
            SpanishWordList = New String(0) {}
            SwedishWordList = New String(0) {}
            TurkishWordList = New String(0) {}
            RomanianWordList = New String(0) {}
            SlovakianWordList = New String(0) {}
            GaelicWordList = New String(0) {}
            IndonesianWordList = New String(0) {}
            MalayWordList = New String(0) {}

        End If
    End Sub


    Public Sub LoadEnglishDictionary() ' Load the Eng dic file

        ' The file must exist under Data beside the executable, or the constructor throws.
        ' Encoding.Default reads the bytes through the machine's ANSI code page.
        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\ENG.dat", System.Text.Encoding.Default)
        Dim sTemp As String
        Dim iCount As Integer

        ReDim EnglishWordList(90000)
        While ReadINI.EndOfStream = False

            ' The blank test below runs on the decrypted text, not the raw line.
            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence
            ' Lines that are empty or only whitespace after decrypting are skipped. Kept lines are
            ' stored untrimmed, so a leading space becomes the character the Sort bins on.
            If sTemp.Trim <> "" Then
                iCount += 1
                ' The slot is the count minus one. At most 90001 non-blank lines fit the array
                ' declared with upper bound 90000; one more throws IndexOutOfRangeException.
                EnglishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ' Trims the array to the real count. Zero kept lines gives UBound -1, an empty array, and
        ' the Sort then bins nothing.
        ReDim Preserve EnglishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' Loads ENA.dat, then appends the whole English list, so EnglishWordList must be loaded and
    ''' not yet binned when this runs.
    ''' </summary>
    Public Sub LoadAmericanDictionary() ' Load the Ena dic file

        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\ENA.dat", System.Text.Encoding.Default)
        Dim sTemp As String
        Dim iCount As Integer

        ReDim AmericanWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence
            If sTemp.Trim <> "" Then
                iCount += 1
                AmericanWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ' combine with base english dictionary
        For a As Integer = 0 To UBound(EnglishWordList)
            ' The ENA lines and the English words share the 90001 slots of AmericanWordList; their
            ' total must stay within that.
            iCount += 1
            AmericanWordList(iCount - 1) = EnglishWordList(a)
        Next

        ' The list ends up with the ENA lines first, then the English words in their file order.
        ReDim Preserve AmericanWordList(iCount - 1)

    End Sub
    ''' <summary>
    ''' Loads ENB.dat, then appends the whole English list, so EnglishWordList must be loaded and
    ''' not yet binned when this runs.
    ''' </summary>
    Public Sub LoadBritishDictionary() ' Load the Enb dic file
        Dim sTemp As String
        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\ENB.dat", System.Text.Encoding.Default)
        Dim iCount As Integer

        ReDim BritishWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                BritishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ' combine with base english dictionary

        For a As Integer = 0 To UBound(EnglishWordList)
            ' The ENB lines and the English words share the 90001 slots of BritishWordList; their
            ' total must stay within that.
            iCount += 1
            BritishWordList(iCount - 1) = EnglishWordList(a)
        Next

        ReDim Preserve BritishWordList(iCount - 1)
    End Sub

    ''' <summary>
    ''' This follows the English pattern: decrypt each line of AKS.dat, keep the non-blank ones,
    ''' then trim the array to their count.
    ''' </summary>
    Public Sub LoadAfrikaansDictionary() ' Load the Afrikaans dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\AKS.dat", System.Text.Encoding.Default)

        ReDim AfrikaansWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)
            If sTemp.Trim <> "" Then
                iCount += 1
                AfrikaansWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve AfrikaansWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for CTN.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadCroatianDictionary() ' Load the Croatian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\CTN.dat", System.Text.Encoding.Default)

        ReDim CroatianWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)
            If sTemp.Trim <> "" Then
                iCount += 1
                CroatianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve CroatianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for CZC.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadCzechDictionary() ' Load the Czech dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\CZC.dat", System.Text.Encoding.Default)

        ReDim CzechWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)

            If sTemp.Trim <> "" Then
                iCount += 1
                CzechWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve CzechWordList(iCount - 1)


    End Sub
    ''' <summary>
    ''' This follows the English pattern for DNH.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadDanishDictionary() ' Load the Danish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\DNH.dat", System.Text.Encoding.Default)

        ReDim DanishWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)

            If sTemp.Trim <> "" Then
                iCount += 1
                DanishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve DanishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for HLD.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadDutchDictionary() ' Load the Dutch dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\HLD.dat", System.Text.Encoding.Default)

        ReDim DutchWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)

            If sTemp.Trim <> "" Then
                iCount += 1
                DutchWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve DutchWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for FNH.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadFinnishDictionary() ' Load the Finnish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\FNH.dat", System.Text.Encoding.Default)


        ReDim FinnishWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine)

            If sTemp.Trim <> "" Then
                iCount += 1
                FinnishWordList(iCount - 1) = sTemp
            End If

        End While


        ReadINI.Close()

        ReDim Preserve FinnishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for FRH.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadFrenchDictionary() ' Load the French dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\FRH.dat", System.Text.Encoding.Default)

        ReDim FrenchWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)

            If sTemp.Trim <> "" Then
                iCount += 1


                FrenchWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve FrenchWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for GER.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadGermanDictionary() ' Load the German dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\GER.dat", System.Text.Encoding.Default)

        ReDim GermanWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                GermanWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve GermanWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for HUN.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadHungarianDictionary() ' Load the Hungarian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\HUN.dat", System.Text.Encoding.Default)

        ReDim HungarianWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                HungarianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve HungarianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for ITL.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadItalianDictionary() ' Load the Italian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\ITL.dat", System.Text.Encoding.Default)

        ReDim ItalianWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                ItalianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve ItalianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for NWE.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadNorwegianDictionary() ' Load the Norwegian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\NWE.dat", System.Text.Encoding.Default)

        ReDim NorwegianWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                NorwegianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve NorwegianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for POL.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadPolishDictionary() ' Load the Polish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\POL.dat", System.Text.Encoding.Default)

        ReDim PolishWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence


            If sTemp.Trim <> "" Then
                iCount += 1
                PolishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve PolishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for POR.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadPortugueseDictionary() ' Load the Portuguese dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\POR.dat", System.Text.Encoding.Default)

        ReDim PortugueseWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                PortugueseWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve PortugueseWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for SPN.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadSpanishDictionary() ' Load the Spanish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\SPN.dat", System.Text.Encoding.Default)

        ReDim SpanishWordList(90000)
        While ReadINI.EndOfStream = False

            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence


            If sTemp.Trim <> "" Then
                iCount += 1
                SpanishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve SpanishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for SWE.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadSwedishDictionary() ' Load the Swedish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\SWE.dat", System.Text.Encoding.Default)

        ReDim SwedishWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                SwedishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve SwedishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for TUR.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadTurkishDictionary() ' Load the Turkish dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\TUR.dat", System.Text.Encoding.Default)

        ReDim TurkishWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                TurkishWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve TurkishWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for ROM.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadRomanianDictionary() ' Load the Romanian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\ROM.dat", System.Text.Encoding.Default)

        ReDim RomanianWordList(90000)
        While ReadINI.EndOfStream = False
            sTemp = DecodeText(ReadINI.ReadLine)


            If sTemp.Trim <> "" Then
                iCount += 1
                RomanianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve RomanianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for SVK.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadSlovakianDictionary() ' Load the Slovakian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\SVK.dat", System.Text.Encoding.Default)

        ReDim SlovakianWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                SlovakianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve SlovakianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for GAL.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadGaelicDictionary() ' Load the Gaelic dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\GAL.dat", System.Text.Encoding.Default)

        ReDim GaelicWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence


            If sTemp.Trim <> "" Then
                iCount += 1
                GaelicWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve GaelicWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for IND.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadIndonesianDictionary() ' Load the Indonesian dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\IND.dat", System.Text.Encoding.Default)

        ReDim IndonesianWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence


            If sTemp.Trim <> "" Then
                iCount += 1
                IndonesianWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve IndonesianWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' This follows the English pattern for MLY.dat: it keeps non-blank decrypted lines and trims
    ''' the array to their count.
    ''' </summary>
    Public Sub LoadMalayDictionary() ' Load the Malay dic file
        Dim sTemp As String
        Dim iCount As Integer


        Dim ReadINI As New IO.StreamReader(My.Application.Info.DirectoryPath & "\Data\MLY.dat", System.Text.Encoding.Default)

        ReDim MalayWordList(90000)
        While ReadINI.EndOfStream = False


            sTemp = DecodeText(ReadINI.ReadLine) ' decrypt sentence

            If sTemp.Trim <> "" Then
                iCount += 1
                MalayWordList(iCount - 1) = sTemp
            End If

        End While

        ReadINI.Close()

        ReDim Preserve MalayWordList(iCount - 1)


    End Sub

    ''' <summary>
    ''' Groups the flat list into bins by first character and keeps file order inside each bin;
    ''' words are not alphabetised here.
    ''' </summary>
    Public Sub SortMalayWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The second bound is the per-bin capacity. Example: 60,000 words give UBound 59999,
        ' Int(59999 / 6) + 1 = 10000, so each bin holds 10001 words. A letter with more throws. An
        ' empty list gives Int(-1 / 6) + 1 = 0, one slot.
        ReDim BasicMalayWords(57, CInt(Int(UBound(MalayWordList) / 6) + 1))
        ReDim MalayLetterCount(57)


        For i As Integer = 0 To UBound(MalayWordList) ' sort into bins by first letter

            ' The bin is the first character's code minus 97: 'a' is 0 and 'z' is 25. A first
            ' character below 'a', such as a capital, digit or space, gives a negative index and
            ' the bin assignment throws.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(MalayWordList(i), 1)) - 97


            ' Codes above 'z' drop by a further 126, so a code c lands in bin c - 223. Example:
            ' code 250 gives 250 - 97 - 126 = 27. Codes 123 to 222 come out negative and have no
            ' bin.
            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            MalayLetterCount(lwTemp) += 1


            ' The max letter is the highest bin index seen. It starts at 0, so an empty list
            ' leaves it 0.
            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicMalayWords(lwTemp, MalayLetterCount(lwTemp) - 1) = MalayWordList(i)
        Next

        MalayMaxLetter = lTemp
        ' Once binned the flat list is dropped; the words stay reachable only through
        ' BasicMalayWords.
        MalayWordList = Nothing
        ReDim MalayWordList(0)


    End Sub

    Public Sub SortGaelicWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 6) + 1 = 10000, so 10001 words per bin.
        ReDim BasicGaelicWords(57, CInt(Int(UBound(GaelicWordList) / 6) + 1))
        ReDim GaelicLetterCount(57)


        For i As Integer = 0 To UBound(GaelicWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(GaelicWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            GaelicLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicGaelicWords(lwTemp, GaelicLetterCount(lwTemp) - 1) = GaelicWordList(i)
        Next

        GaelicMaxLetter = lTemp
        GaelicWordList = Nothing
        ReDim GaelicWordList(0)


    End Sub

    Public Sub SortCroatianWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' With no remap the bin is the code minus 97, so codes 97 to 133 fit the first bound of
        ' 36. Example: 60,000 words give Int(59999 / 7.5) + 1 = 8000, so 8001 words per bin.
        ReDim BasicCroatianWords(36, CInt(Int(UBound(CroatianWordList) / 7.5) + 1))
        ReDim CroatianLetterCount(57)


        For i As Integer = 0 To UBound(CroatianWordList) ' sort into bins by first letter

            ' No remap here, unlike most languages, so a code above 'z' lands at code minus 97.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(CroatianWordList(i), 1)) - 97

            ' count words per letter
            CroatianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicCroatianWords(lwTemp, CroatianLetterCount(lwTemp) - 1) = CroatianWordList(i)
        Next

        CroatianMaxLetter = lTemp
        CroatianWordList = Nothing
        ReDim CroatianWordList(0)


    End Sub

    Public Sub SortAfrikaansWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' With no remap, codes 97 to 133 fit the first bound of 36. Example: 60,000 words give
        ' Int(59999 / 6.9) + 1 = 8696, so 8697 words per bin.
        ReDim BasicAfrikaansWords(36, CInt(Int(UBound(AfrikaansWordList) / 6.9) + 1))
        ReDim AfrikaansLetterCount(57)


        For i As Integer = 0 To UBound(AfrikaansWordList) ' sort into bins by first letter

            ' No remap here, so a code above 'z' lands at code minus 97.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(AfrikaansWordList(i), 1)) - 97

            ' count words per letter
            AfrikaansLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicAfrikaansWords(lwTemp, AfrikaansLetterCount(lwTemp) - 1) = AfrikaansWordList(i)
        Next

        AfrikaansMaxLetter = lTemp
        AfrikaansWordList = Nothing
        ReDim AfrikaansWordList(0)


    End Sub

    Public Sub SortCzechWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' With no remap, codes 97 to 133 fit the first bound of 36. Example: 60,000 words give
        ' Int(59999 / 7.5) + 1 = 8000, so 8001 words per bin.
        ReDim BasicCzechWords(36, CInt(Int(UBound(CzechWordList) / 7.5) + 1))
        ReDim CzechLetterCount(57)


        For i As Integer = 0 To UBound(CzechWordList) ' sort into bins by first letter

            ' No remap here, so a code above 'z' lands at code minus 97.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(CzechWordList(i), 1)) - 97

            ' count words per letter
            CzechLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicCzechWords(lwTemp, CzechLetterCount(lwTemp) - 1) = CzechWordList(i)
        Next

        CzechMaxLetter = lTemp
        CzechWordList = Nothing
        ReDim CzechWordList(0)


    End Sub

    Public Sub SortDanishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give 8000, so
        ' 8001 words per bin.
        ReDim BasicDanishWords(57, CInt(Int(UBound(DanishWordList) / 7.5) + 1))
        ReDim DanishLetterCount(57)


        For i As Integer = 0 To UBound(DanishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(DanishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If
            ' count words per letter
            DanishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicDanishWords(lwTemp, DanishLetterCount(lwTemp) - 1) = DanishWordList(i)
        Next

        DanishMaxLetter = lTemp
        DanishWordList = Nothing
        ReDim DanishWordList(0)


    End Sub

    Public Sub SortDutchWords() ' Arrange Ordering for Intellisense


        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 30 takes remapped codes up to 253. Example: 60,000 words give
        ' Int(59999 / 7.5) + 1 = 8000.
        ReDim BasicDutchWords(30, CInt(Int(UBound(DutchWordList) / 7.5) + 1))
        ReDim DutchLetterCount(57)


        For i As Integer = 0 To UBound(DutchWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(DutchWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            DutchLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicDutchWords(lwTemp, DutchLetterCount(lwTemp) - 1) = DutchWordList(i)
        Next

        DutchMaxLetter = lTemp
        DutchWordList = Nothing
        ReDim DutchWordList(0)


    End Sub

    Public Sub SortFinnishWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give 8000, so
        ' 8001 words per bin.
        ReDim BasicFinnishWords(57, CInt(Int(UBound(FinnishWordList) / 7.5) + 1))
        ReDim FinnishLetterCount(57)


        For i As Integer = 0 To UBound(FinnishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(FinnishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            FinnishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicFinnishWords(lwTemp, FinnishLetterCount(lwTemp) - 1) = FinnishWordList(i)
        Next

        FinnishMaxLetter = lTemp
        FinnishWordList = Nothing
        ReDim FinnishWordList(0)


    End Sub

    Public Sub SortFrenchWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 36 takes remapped codes up to 259, and counts go to 57, so a code
        ' from 260 to 280 is counted and then throws on assignment.
        ReDim BasicFrenchWords(36, CInt(Int(UBound(FrenchWordList) / 7.5) + 1))
        ReDim FrenchLetterCount(57)


        For i As Integer = 0 To UBound(FrenchWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(FrenchWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            FrenchLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicFrenchWords(lwTemp, FrenchLetterCount(lwTemp) - 1) = FrenchWordList(i)
        Next

        FrenchMaxLetter = lTemp
        FrenchWordList = Nothing
        ReDim FrenchWordList(0)


    End Sub

    Public Sub SortGermanWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 36 takes remapped codes up to 259; a code from 260 to 280 is counted
        ' and then throws on assignment.
        ReDim BasicGermanWords(36, CInt(Int(UBound(GermanWordList) / 7.5) + 1))
        ReDim GermanLetterCount(57)


        For i As Integer = 0 To UBound(GermanWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(GermanWordList(i), 1)) - 97
            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            GermanLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicGermanWords(lwTemp, GermanLetterCount(lwTemp) - 1) = GermanWordList(i)
        Next

        GermanMaxLetter = lTemp
        GermanWordList = Nothing
        ReDim GermanWordList(0)


    End Sub

    Public Sub SortHungarianWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 36 takes remapped codes up to 259. Example: 60,000 words give 8001
        ' words per bin.
        ReDim BasicHungarianWords(36, CInt(Int(UBound(HungarianWordList) / 7.5) + 1))
        ReDim HungarianLetterCount(57)


        For i As Integer = 0 To UBound(HungarianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(HungarianWordList(i), 1)) - 97
            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            HungarianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicHungarianWords(lwTemp, HungarianLetterCount(lwTemp) - 1) = HungarianWordList(i)
        Next

        HungarianMaxLetter = lTemp
        HungarianWordList = Nothing
        ReDim HungarianWordList(0)


    End Sub

    Public Sub SortItalianWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 27 takes remapped codes up to 250. Example: 60,000 words give
        ' Int(59999 / 7.5) + 1 = 8000.
        ReDim BasicItalianWords(27, CInt(Int(UBound(ItalianWordList) / 7.5) + 1))
        ReDim ItalianLetterCount(57)


        For i As Integer = 0 To UBound(ItalianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(ItalianWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            ItalianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicItalianWords(lwTemp, ItalianLetterCount(lwTemp) - 1) = ItalianWordList(i)
        Next

        ItalianMaxLetter = lTemp
        ItalianWordList = Nothing
        ReDim ItalianWordList(0)


    End Sub

    Public Sub SortNorwegianWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 6.9) + 1 = 8696, so 8697 words per bin.
        ReDim BasicNorwegianWords(57, CInt(Int(UBound(NorwegianWordList) / 6.9) + 1))
        ReDim NorwegianLetterCount(57)


        For i As Integer = 0 To UBound(NorwegianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(NorwegianWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            NorwegianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicNorwegianWords(lwTemp, NorwegianLetterCount(lwTemp) - 1) = NorwegianWordList(i)
        Next

        NorwegianMaxLetter = lTemp
        NorwegianWordList = Nothing
        ReDim NorwegianWordList(0)


    End Sub

    Public Sub SortPolishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 36 takes remapped codes up to 259. Example: 60,000 words give 8001
        ' words per bin.
        ReDim BasicPolishWords(36, CInt(Int(UBound(PolishWordList) / 7.5) + 1))
        ReDim PolishLetterCount(57)


        For i As Integer = 0 To UBound(PolishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(PolishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            PolishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicPolishWords(lwTemp, PolishLetterCount(lwTemp) - 1) = PolishWordList(i)
        Next

        PolishMaxLetter = lTemp
        PolishWordList = Nothing
        ReDim PolishWordList(0)


    End Sub

    Public Sub SortPortugueseWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 27 takes remapped codes up to 250. Example: 60,000 words give
        ' Int(59999 / 6) + 1 = 10000, so 10001 words per bin.
        ReDim BasicPortugueseWords(27, CInt(Int(UBound(PortugueseWordList) / 6) + 1))
        ReDim PortugueseLetterCount(57)


        For i As Integer = 0 To UBound(PortugueseWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(PortugueseWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            PortugueseLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicPortugueseWords(lwTemp, PortugueseLetterCount(lwTemp) - 1) = PortugueseWordList(i)
        Next
        PortugueseMaxLetter = lTemp
        PortugueseWordList = Nothing
        ReDim PortugueseWordList(0)
    End Sub

    Public Sub SortSpanishWords() ' Arrange Ordering for Intellisense

        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 27 takes remapped codes up to 250. Example: 60,000 words give 8001
        ' words per bin.
        ReDim BasicSpanishWords(27, CInt(Int(UBound(SpanishWordList) / 7.5) + 1))
        ReDim SpanishLetterCount(57)


        For i As Integer = 0 To UBound(SpanishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(SpanishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            SpanishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicSpanishWords(lwTemp, SpanishLetterCount(lwTemp) - 1) = SpanishWordList(i)
        Next

        SpanishMaxLetter = lTemp
        SpanishWordList = Nothing
        ReDim SpanishWordList(0)

    End Sub

    Public Sub SortSwedishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 6.9) + 1 = 8696.
        ReDim BasicSwedishWords(57, CInt(Int(UBound(SwedishWordList) / 6.9) + 1))
        ReDim SwedishLetterCount(57)


        For i As Integer = 0 To UBound(SwedishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(SwedishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            SwedishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicSwedishWords(lwTemp, SwedishLetterCount(lwTemp) - 1) = SwedishWordList(i)
        Next

        SwedishMaxLetter = lTemp
        SwedishWordList = Nothing
        ReDim SwedishWordList(0)

    End Sub

    Public Sub SortTurkishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The first bound of 36 takes remapped codes up to 259. Example: 60,000 words give 8001
        ' words per bin.
        ReDim BasicTurkishWords(36, CInt(Int(UBound(TurkishWordList) / 7.5) + 1))
        ReDim TurkishLetterCount(57)


        For i As Integer = 0 To UBound(TurkishWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(TurkishWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            TurkishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicTurkishWords(lwTemp, TurkishLetterCount(lwTemp) - 1) = TurkishWordList(i)
        Next

        TurkishMaxLetter = lTemp
        TurkishWordList = Nothing
        ReDim TurkishWordList(0)

    End Sub

    Public Sub SortRomanianWords() ' Arrange Ordering for Intellisense


        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 3) + 1 = 20000, so 20001 words per bin.
        ReDim BasicRomanianWords(57, CInt(Int(UBound(RomanianWordList) / 3) + 1))
        ReDim RomanianLetterCount(57)


        For i As Integer = 0 To UBound(RomanianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(RomanianWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            RomanianLetterCount(lwTemp) += 1

            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicRomanianWords(lwTemp, RomanianLetterCount(lwTemp) - 1) = RomanianWordList(i)
        Next

        RomanianMaxLetter = lTemp
        RomanianWordList = Nothing
        ReDim RomanianWordList(0)

    End Sub

    Public Sub SortSlovakianWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 3) + 1 = 20000, so 20001 words per bin.
        ReDim BasicSlovakianWords(57, CInt(Int(UBound(SlovakianWordList) / 3) + 1))
        ReDim SlovakianLetterCount(57)


        For i As Integer = 0 To UBound(SlovakianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(SlovakianWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If


            ' count words per letter
            SlovakianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicSlovakianWords(lwTemp, SlovakianLetterCount(lwTemp) - 1) = SlovakianWordList(i)
        Next

        SlovakianMaxLetter = lTemp
        SlovakianWordList = Nothing
        ReDim SlovakianWordList(0)

    End Sub

    Public Sub SortEnglishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' With no remap, only 'a' to 'z' fit the first bound of 25. Example: 60,000 words give
        ' Int(59999 / 8.1) + 1 = 7408, so 7409 words per bin.
        ReDim BasicEnglishWords(25, CInt(Int(UBound(EnglishWordList) / 8.1) + 1))
        ReDim EnglishLetterCount(57)


        For i As Integer = 0 To UBound(EnglishWordList) ' sort into bins by first letter

            ' No remap here, so any first character outside 'a' to 'z' falls outside the bins.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(EnglishWordList(i), 1)) - 97

            ' count words per letter
            EnglishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicEnglishWords(lwTemp, EnglishLetterCount(lwTemp) - 1) = EnglishWordList(i)
        Next

        EnglishMaxLetter = lTemp
        EnglishWordList = Nothing
        ReDim EnglishWordList(0)

    End Sub

    Public Sub SortAmericanWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The list includes all English words, so bins need room for both parts. Example: 60,000
        ' words give Int(59999 / 3) + 1 = 20000, so 20001 words per bin. Only 'a' to 'z' fit the
        ' first bound of 25.
        ReDim BasicEnglishWordsAmerican(25, CInt(Int(UBound(AmericanWordList) / 3) + 1))
        ReDim AmericanLetterCount(57)


        For i As Integer = 0 To UBound(AmericanWordList) ' sort into bins by first letter

            ' No remap here, so any first character outside 'a' to 'z' falls outside the bins.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(AmericanWordList(i), 1)) - 97

            ' count words per letter
            AmericanLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicEnglishWordsAmerican(lwTemp, AmericanLetterCount(lwTemp) - 1) = AmericanWordList(i)
        Next

        AmericanMaxLetter = lTemp
        AmericanWordList = Nothing
        ReDim AmericanWordList(0)

    End Sub

    Public Sub SortBritishWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' The list includes all English words. Example: 60,000 words give Int(59999 / 3) + 1 =
        ' 20000, so 20001 words per bin. Only 'a' to 'z' fit the first bound of 25.
        ReDim BasicEnglishWordsBritish(25, CInt(Int(UBound(BritishWordList) / 3) + 1))
        ReDim BritishLetterCount(57)


        For i As Integer = 0 To UBound(BritishWordList) ' sort into bins by first letter

            ' No remap here, so any first character outside 'a' to 'z' falls outside the bins.
            lwTemp = AscW(Microsoft.VisualBasic.Left$(BritishWordList(i), 1)) - 97

            ' count words per letter
            BritishLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicEnglishWordsBritish(lwTemp, BritishLetterCount(lwTemp) - 1) = BritishWordList(i)
        Next

        BritishMaxLetter = lTemp
        BritishWordList = Nothing
        ReDim BritishWordList(0)

    End Sub

    Public Sub SortIndonesianWords() ' Arrange Ordering for Intellisense
        Dim lTemp As Integer
        Dim lwTemp As Integer

        ' Remapped codes up to 280 fit the first bound of 57. Example: 60,000 words give Int(59999
        ' / 6) + 1 = 10000, so 10001 words per bin.
        ReDim BasicIndonesianWords(57, CInt(Int(UBound(IndonesianWordList) / 6) + 1))
        ReDim IndonesianLetterCount(57)


        For i As Integer = 0 To UBound(IndonesianWordList) ' sort into bins by first letter

            lwTemp = AscW(Microsoft.VisualBasic.Left$(IndonesianWordList(i), 1)) - 97


            If lwTemp > 25 Then
                lwTemp = lwTemp - 126
            End If

            ' count words per letter
            IndonesianLetterCount(lwTemp) += 1


            If lwTemp > lTemp Then
                lTemp = lwTemp
            End If
            ' put nicely in own Letter Bin (2 dimensional array)
            BasicIndonesianWords(lwTemp, IndonesianLetterCount(lwTemp) - 1) = IndonesianWordList(i)
        Next

        IndonesianMaxLetter = lTemp
        IndonesianWordList = Nothing
        ReDim IndonesianWordList(0)

    End Sub

End Module
