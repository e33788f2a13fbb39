''' <summary>
''' Checks what the main window holds after a fresh start: menus, lists, flag images and the licence
''' value saved at start-up. It also checks the word lists loaded from Data files, histories carried
''' across a restart and the IP range lookup read from CIP.dat.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub WindowOpensWithMenusGroupsAndFlags()
        FreshInstall()
        Dim window = OpenWindow()
        Assert.Equal("Trust Assessor", window.Text)
        Assert.Equal({"&File", "&Settings", "&Help"}, window.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray)
        Assert.Equal("Assessment Results", window.GroupBox2.Text)
        Assert.Equal(232, window.ImageList1.Images.Count)
        Assert.True(window.ImageList1.Images.ContainsKey("ZW.gif"))
    End Sub

    <Fact>
    Public Sub StartUpFillsListsAndSavesLicenceValues()
        FreshInstall()
        Dim window = OpenWindow()
        Assert.Equal(EnterpriseSizes.Length, window.ComboBox1.Items.Count)
        Assert.Equal("Unknown", window.ComboBox2.SelectedItem)
        ' Start-up writes the same value to the registry and to INF.dat: the hardware id with
        ' count "00".
        Assert.Equal(HardwareId & "00", Setting("FBinf"))
        Assert.Equal(HardwareId & "00", ReadInfFile())
    End Sub

    <Fact>
    Public Sub EachWordListLoadsIntoItsLetterBins()
        FreshInstall()
        OpenWindow()
        Dim lists = {"ENG", "English", "ENA", "EnglishAmerican", "ENB", "EnglishBritish", "AKS", "Afrikaans", "CTN", "Croatian", "CZC", "Czech",
                     "DNH", "Danish", "HLD", "Dutch", "FNH", "Finnish", "FRH", "French", "GER", "German", "HUN", "Hungarian", "ITL", "Italian",
                     "NWE", "Norwegian", "POL", "Polish", "POR", "Portuguese", "SPN", "Spanish", "SWE", "Swedish", "TUR", "Turkish",
                     "ROM", "Romanian", "SVK", "Slovakian", "GAL", "Gaelic", "IND", "Indonesian", "MLY", "Malay"}
        For i As Integer = 0 To lists.Length - 1 Step 2
            ' The field name follows the language name, except for English variants:
            ' "EnglishBritish" gives "BasicEnglishWordsBritish", "English" gives
            ' "BasicEnglishWords" and "Danish" gives "BasicDanishWords".
            Dim field As String = If(lists(i + 1).StartsWith("English"), "BasicEnglishWords" & lists(i + 1).Substring(7), "Basic" & lists(i + 1) & "Words")
            Dim bins = CType(GetType(modLanguages).GetField(field).GetValue(Nothing), String(,))
            ' Only the first 40 lines of each file are checked, each decoded with DecodeText.
            For Each line In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", lists(i) & ".dat"), Text.Encoding.Default).Take(40)
                Dim word = DecodeText(line)
                ' Bins are rowed by first letter, with 'a' (code 97) at row 0, so "dog" is looked
                ' for in row 3 across every column.
                Dim row = AscW(word(0)) - 97
                Assert.True(Enumerable.Range(0, bins.GetLength(1)).Any(Function(j) bins(row, j) = word), lists(i) & ": " & word)
            Next
        Next
    End Sub

    <Fact>
    Public Sub HistoriesSavedByOneWindowAreReadByTheNext()
        FreshInstall()
        Assess(OpenWindow(), "acmewidgets.example", "Acme Widgets")
        Restart()
        Dim window = OpenWindow()
        ' Restart clears only module values, so these entries come from the histories saved by the
        ' first window.
        Assert.Contains("acmewidgets.example", window.TextBox3.AutoCompleteCustomSource.Cast(Of String))
        Assert.Contains("Acme Widgets", window.TextBox2.AutoCompleteCustomSource.Cast(Of String))
    End Sub

    <Fact>
    Public Sub IpRangeIsFoundForAnAddressInsideItOnly()
        FreshInstall()
        OpenWindow()
        Dim first = DecodeText(IO.File.ReadLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "CIP.dat"), Text.Encoding.Default).First).Split(","c)
        Dim assessment As New Assessment
        ' Field 0 of the first CIP.dat line is the range start. One above it finds the range,
        ' returned as lower-case field 2; one below finds none and gives "".
        Assert.Equal(first(2).ToLower, CallPrivate(assessment, "LookupIpRange", CLng(first(0)) + 1))
        Assert.Equal("", CallPrivate(assessment, "LookupIpRange", CLng(first(0)) - 1))
    End Sub
End Class
