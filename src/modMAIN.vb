Imports System.IO
Imports System.Text
Imports System.Management

''' <summary>
''' Builds and checks a per-machine licence: a ten-character hardware string is built from WMI
''' queries and system counts, turned into a dashed machine code, and that code is turned into an
''' expected activation key. InitialiseLicence fixes the order: it optionally loads the IP range
''' table, reads the stored code from INF.dat, derives the hardware string, machine code and
''' expected key, and then calls VerifyLicence. VerifyLicence compares those values with the public
''' fields RegistryCode, FileCode, StoredMachineCode, UsageCount and EnteredActivationKey, rewrites
''' the stored codes, and sets ActivationRequired and IsActivated. The module also holds a
''' reversible per-character text encoding used for the data files, and record structures for IP
''' ranges, page links, tags and items.
''' </summary>
Module modMAIN
    Public ModuleItems() As ItemRecord
    Public EventItems() As ItemRecord
    Public ParameterItems() As ItemRecord
    Public RecordCount As Integer
    Public MachineCode As String
    Public ExpectedActivationKey As String
    Public StartupFlag As Boolean = False
    ''' <summary>
    ''' Fixed capacity of 66,901 entries (indices 0 to 66900); LoadIpRangeData fills it by index
    ''' without resizing.
    ''' </summary>
    Public IpRanges(66900) As IpRange
    Public LoadIpRanges As Boolean = False
    ''' <summary>
    ''' "INF" in any letter case marks a code as not yet set; when both this and FileCode hold it,
    ''' VerifyLicence takes its first-run branch.
    ''' </summary>
    Public RegistryCode As String = "INF"
    Public FileCode As String = "INF"
    Public HardwareId As String = ""
    Public UsageCount As Integer = 0
    Public ActivationRequired As Boolean = False
    Public IsActivated As Boolean = False
    Public ProductPrefix As String = "FBL"
    Public StoredMachineCode As String = ""
    Public EnteredActivationKey As String = ""
    Public ProductUrl As String = "http://software.vendor.example/fb/light/"
    Public ActivationUrl As String = "http://software.vendor.example/fb/light/activate/"
    Public PendingFlag As Boolean = False
    ''' <summary>
    ''' True makes LoadLanguages load and bin the 24 word lists.
    ''' </summary>
    Public global_var_WordChecker_init As Boolean = False
    Public EnterpriseSizes() As String = {"Unknown", "Small, Single Proprietor or Small, Privately-Owned", "Small Enterprise", "Small-to-Medium Enterprise", "Medium Enterprise", "Medium-to-Large Enterprise", "Large Enterprise or Corporation"}
    Public EstablishmentPeriods() As String = {"Unknown", "Newly-Established  (1 Year or Less)", "Established  (2-4 Years)", "Well-Established  (5-9 Years)", "Long-Established  (10+ Years)"}

    ''' <summary>
    ''' The order matters: the expected key depends on MachineCode, which depends on HardwareId, and
    ''' FileCode must be read before VerifyLicence compares it with RegistryCode.
    ''' </summary>
    Public Sub InitialiseLicence()
        If LoadIpRanges Then
            LoadIpRangeData()
        End If
        FileCode = ReadInfFile()
        HardwareId = GetHardwareId()
        MachineCode = ProductPrefix & "-" & MakeMachineCode(HardwareId)
        ExpectedActivationKey = MakeActivationKey(MachineCode)
        VerifyLicence()
    End Sub

    Public Sub VerifyLicence()
        ' First run: both codes are still the sentinel, so they become the hardware string plus
        ' "00", which is 12 characters because GetHardwareId always returns 10.
        If RegistryCode.ToLower() = "inf" And FileCode.ToLower() = "inf" Then
            RegistryCode = HardwareId & "00"
            FileCode = HardwareId & "00"
            StoredMachineCode = ProductPrefix & "-" & MakeMachineCode(HardwareId)
            My.Forms.ÿöþëåc2.ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
            WriteInfFile(FileCode)
        ElseIf RegistryCode.ToLower() = "inf" And FileCode.ToLower() <> "inf" Or RegistryCode.ToLower() <> "inf" And FileCode.ToLower() = "inf" Or (RegistryCode <> FileCode Or RegistryCode.Length <> 12 Or FileCode.Length <> 12) Or StoredMachineCode <> MachineCode Then
            ActivationRequired = True
            IsActivated = False
            ' With HardwareId "ABCDEFGHIJ" and UsageCount 3 this gives "ABCDEFGHIJ03"; a
            ' UsageCount of 100 or more gives three digits and 13 characters, which fails the
            ' length test on the next check.
            RegistryCode = HardwareId & Format(UsageCount, "00")
            FileCode = HardwareId & Format(UsageCount, "00")
            StoredMachineCode = ProductPrefix & "-" & MakeMachineCode(HardwareId)
            My.Forms.ÿöþëåc2.ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
            WriteInfFile(FileCode)
            MsgBox("Registry keys were changed, you may need to re-activate this product with your " & Application.ProductName & " Activation Key" & vbCrLf & "If the problem persists, please try un-installing and re-installing " & Application.ProductName, MsgBoxStyle.Information)
        ElseIf RegistryCode.StartsWith(Left(HardwareId, 5)) Then
            RegistryCode = HardwareId & Format(UsageCount, "00")
            FileCode = HardwareId & Format(UsageCount, "00")
            My.Forms.ÿöþëåc2.ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
            WriteInfFile(FileCode)
        Else
            ActivationRequired = True
            IsActivated = False
            RegistryCode = HardwareId & Format(UsageCount, "00")
            FileCode = HardwareId & Format(UsageCount, "00")
            StoredMachineCode = ProductPrefix & "-" & MakeMachineCode(HardwareId)
            My.Forms.ÿöþëåc2.ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
            WriteInfFile(FileCode)
            MsgBox("Your computer system does not match the one for which the " & Application.ProductName & " Activation Key was issued." & vbCrLf & "Please Activate this product, or if you have recently upgraded your system then please contact renrono Systems to obtain a new Activation Key.", MsgBoxStyle.Information)
        End If
        ' Activation is decided after the branches, so a matching key overrides IsActivated =
        ' False set above; it never clears ActivationRequired, and without a match a UsageCount of
        ' 12 or more forces it on.
        If EnteredActivationKey = ExpectedActivationKey Then
            IsActivated = True
        Else
            IsActivated = False
            If UsageCount >= 12 Then
                ActivationRequired = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first five characters of hardwareId are used, so it needs at least five. Each
    ''' character code is scaled by 1/7.0833 and rounded, which maps 0..255 to 0..36, and ToCodeChar
    ''' turns that into a digit or letter. Three passes of five give "XXXXX-XXXXX-XXXXX", with a
    ''' seed chained from each pass into the next. Example: 'A' (65) gives 65/7.0833 = 9.18, rounded
    ''' to 9, written as '9'.
    ''' </summary>
    Public Function MakeMachineCode(ByVal hardwareId As String) As String
        Dim values() As Byte
        Dim seed As Byte
        Dim chars() As Byte
        Dim result As String = ""
        ReDim chars(4)
        ReDim values(4)
        seed = 48
        For i As Integer = 1 To 5
            chars(i - 1) = CByte(Asc(hardwareId(i - 1)))
            values(i - 1) = CByte(Math.Round(chars(i - 1) / 7.083333333333333))
            ' The seed is overwritten on every iteration, so only the last character's value
            ' reaches the second pass.
            seed = CByte(CLng(values(i - 1) * 7.08) Xor chars(i - 1))
            result &= ToCodeChar(values(i - 1))
        Next
        result &= "-"
        For i As Integer = 1 To 5
            chars(i - 1) = CByte(Asc(hardwareId(i - 1)))
            ' XOR with the chained seed makes each second-pass character depend on both the
            ' hardware character and what came before.
            values(i - 1) = CByte(Math.Round((chars(i - 1) Xor seed) / 7.083333333333333))
            seed = CByte(values(i - 1) * 7.08)
            result &= ToCodeChar(values(i - 1))
        Next
        result &= "-"
        For i As Integer = 1 To 5
            chars(i - 1) = CByte(Asc(hardwareId(i - 1)))
            values(i - 1) = CByte(Math.Round((chars(i - 1) Xor seed) / 7.083333333333333))
            seed = CByte(CLng(values(i - 1) * 7.08) Xor chars(i - 1))
            result &= ToCodeChar(values(i - 1))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Removing the dashes from "FBL-XXXXX-XXXXX-XXXXX" and starting at position 4 leaves the 15
    ''' code characters, which are walked in reverse. The result is 15 characters with no dashes.
    ''' </summary>
    Public Function MakeActivationKey(ByVal machineCode As String) As String
        Dim result As String = ""
        Dim value As Byte
        Dim previous As Byte = 48
        machineCode = Mid(machineCode.Replace("-", ""), 4)
        For i As Integer = 15 To 1 Step -1
            value = CByte(Asc(machineCode(i - 1)))
            ' Each step XORs with the previous output value (0 to 36), not the previous character.
            ' Example for the first step: '9' (57) Xor 48 = 9, then 9 Xor 144 = 153, and
            ' 153/7.0833 = 21.6, which CByte rounds to 22, written as 'M'.
            value = CByte((value Xor previous Xor 144) / 7.083333333333333)
            previous = value
            result &= ToCodeChar(value)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Values 0 to 9 become '0' to '9' and 10 to 35 become 'A' to 'Z'; 36, the largest value the
    ''' callers produce, would give '[' and is clamped to 'Z'.
    ''' </summary>
    Private Function ToCodeChar(ByVal value As Byte) As Char
        Dim result As Char
        If value < 10 Then
            result = Chr(value + 48)
        Else
            result = Chr(value - 10 + 65)
        End If
        If Asc(result) > 90 Then
            result = "Z"c
        End If
        Return result
    End Function

    ''' <summary>
    ''' XORs each character code with 191; results below 33 are raised by 159 into 159..191, so the
    ''' output has no control characters. Example: 'A' (65) Xor 191 = 254.
    ''' </summary>
    Public Function EncodeText(ByVal text As String) As String
        Dim value As Byte
        Dim result As String = ""
        For i As Integer = 1 To text.Length
            value = CByte(Asc(text(i - 1)) Xor 191)
            If value < 33 Then
                value = CByte(value + 159)
            End If
            result &= Chr(value)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Reverses EncodeText by first moving codes 159 to 191 back down by 159 and then XORing with
    ''' 191; for example, 254 is outside that band and gives 254 Xor 191 = 65, which is 'A'.
    ''' </summary>
    Public Function DecodeText(ByVal text As String) As String
        Dim result As String = ""
        Dim value As Byte
        For i As Integer = 1 To text.Length
            value = CByte(Asc(text(i - 1)))
            If value > 158 And value < 192 Then
                value = CByte(value - 159)
            End If
            result &= Chr(value Xor 191)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Each line of Data\CIP.dat is decoded and split on commas into start, end and country. Val
    ''' reads the leading number and gives 0 for non-numeric text, and a line with fewer than three
    ''' fields throws.
    ''' </summary>
    Public Sub LoadIpRangeData()
        Dim parts() As String
        Dim line As String
        Dim separator As Char = ","c
        Dim reader As New StreamReader(My.Application.Info.DirectoryPath & "\Data\CIP.dat", Encoding.Default)
        Do While Not reader.EndOfStream
            line = DecodeText(reader.ReadLine())
            parts = line.Split(separator)
            IpRanges(RecordCount).RangeStart = CLng(Val(parts(0)))
            IpRanges(RecordCount).RangeEnd = CLng(Val(parts(1)))
            IpRanges(RecordCount).Country = parts(2)
            RecordCount += 1
        Loop
        ' Afterwards RecordCount is the index of the last record, not the count, and it is not
        ' reset, so a second call would append after the first load.
        RecordCount -= 1
        reader.Close()
    End Sub

    ''' <summary>
    ''' Only the first line is returned, which matches the single line that WriteInfFile writes.
    ''' </summary>
    Public Function ReadInfFile() As String
        Dim result As String
        Dim reader As New StreamReader(My.Application.Info.DirectoryPath & "\Data\INF.dat", Encoding.Default)
        result = reader.ReadLine()
        reader.Close()
        Return result
    End Function

    Public Sub WriteInfFile(ByVal code As String)
        ' False means the file is overwritten, so only the latest code is kept.
        Dim writer As New StreamWriter(My.Application.Info.DirectoryPath & "\Data\INF.dat", False, Encoding.Default)
        writer.WriteLine(code)
        writer.Close()
    End Sub

    ''' <summary>
    ''' Each of the ten positions comes from one byte: six are checksums of WMI strings and four are
    ''' counts from the runtime. Reordering them changes every machine code and key. The first five
    ''' also feed MakeMachineCode and the prefix test in VerifyLicence.
    ''' </summary>
    Public Function GetHardwareId() As String
        Dim result As String = ""
        result &= ToHardwareChar(Checksum(GetProcessorId()))
        result &= ToHardwareChar(Checksum(GetProcessorSpeed()))
        result &= ToHardwareChar(Checksum(GetProcessorName()))
        result &= ToHardwareChar(Checksum(GetBaseBoardUuid()))
        result &= ToHardwareChar(Checksum(GetBiosManufacturer()))
        result &= ToHardwareChar(Checksum(GetBiosSerial()))
        result &= ToHardwareChar(Environment.ProcessorCount)
        ' The memory is counted in 16 MiB units, and only the low byte is kept: 8 GiB gives 512,
        ' and 512 And 255 is 0, which ToHardwareChar turns into character 255.
        result &= ToHardwareChar(CInt(Int(My.Computer.Info.TotalPhysicalMemory / 65536 / 256)))
        result &= ToHardwareChar(My.Computer.FileSystem.Drives.Count)
        result &= ToHardwareChar(My.Computer.Ports.SerialPortNames.Count)
        Return result
    End Function

    ''' <summary>
    ''' Keeps the low byte and maps 0 to 32 onto 255 down to 223, so no position is a control
    ''' character or a space.
    ''' </summary>
    Public Function ToHardwareChar(ByVal number As Integer) As Char
        Dim value As Byte = CByte(number And 255)
        If value < 33 Then
            value = CByte(255 - value)
        End If
        Dim result As Char = Chr(value)
        Return result
    End Function

    ''' <summary>
    ''' Sums the UTF-16 codes and keeps the low byte. The fallback "Null" sums to 78+117+108+108 =
    ''' 411, which gives 155, so every failed query contributes the same character.
    ''' </summary>
    Public Function Checksum(ByVal text As String) As Byte
        Dim value As Byte
        Dim total As Integer
        For i As Integer = 0 To text.Length - 1
            total += AscW(text(i))
        Next
        value = CByte(total And 255)
        Return value
    End Function

    ''' <summary>
    ''' Concatenates the property across all processor instances. Any exception, or an empty result,
    ''' gives "Null". With no instances, item stays Nothing, so the Dispose call throws and is
    ''' caught, which also gives "Null".
    ''' </summary>
    Public Function GetProcessorId() As String
        Dim result As String = ""
        Dim searcher As ManagementObjectSearcher
        Dim item As ManagementObject = Nothing
        Dim items As ManagementObjectCollection
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_Processor")
            items = searcher.Get()
            For Each item In items
                result = result & item("ProcessorID")
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    Public Function GetProcessorName() As String
        Dim result As String = ""
        Dim item As ManagementObject = Nothing
        Dim items As ManagementObjectCollection
        Dim searcher As ManagementObjectSearcher
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_Processor")
            items = searcher.Get()
            For Each item In items
                result = result & item("Name")
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    Public Function GetProcessorSpeed() As String
        Dim result As String = ""
        Dim searcher As ManagementObjectSearcher
        Dim items As ManagementObjectCollection
        Dim item As ManagementObject = Nothing
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_Processor")
            items = searcher.Get()
            For Each item In items
                result = result & item("MaxClockSpeed")
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    Public Function GetBaseBoardUuid() As String
        Dim result As String = ""
        Dim searcher As ManagementObjectSearcher
        Dim items As ManagementObjectCollection
        Dim item As ManagementObject = Nothing
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_BaseBoard")
            items = searcher.Get()
            For Each item In items
                ' This reads a qualifier named UUID on the baseboard object rather than a
                ' property; any exception here falls back to "Null".
                result &= item.Qualifiers("UUID").Value.ToString()
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    Public Function GetBiosSerial() As String
        Dim result As String = ""
        Dim item As ManagementObject = Nothing
        Dim items As ManagementObjectCollection
        Dim searcher As ManagementObjectSearcher
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_BIOS")
            items = searcher.Get()
            For Each item In items
                result = result & item("serialnumber")
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    Public Function GetBiosManufacturer() As String
        Dim result As String = ""
        Dim item As ManagementObject = Nothing
        Dim searcher As ManagementObjectSearcher
        Dim items As ManagementObjectCollection
        Try
            searcher = New ManagementObjectSearcher("Select * From Win32_BIOS")
            items = searcher.Get()
            For Each item In items
                result = result & item("Manufacturer")
            Next
            searcher.Dispose()
            searcher = Nothing
            item.Dispose()
            item = Nothing
        Catch ex As Exception
            result = "Null"
        End Try
        If result = "" Then
            result = "Null"
        End If
        Return result
    End Function

    ''' <summary>
    ''' One decoded line of CIP.dat, holding two numeric bounds and the third comma field as text.
    ''' </summary>
    Public Structure IpRange
        Public RangeStart As Long
        Public RangeEnd As Long
        Public Country As String
    End Structure

    ''' <summary>
    ''' A link of a page: its address, its text, and whether it is a refresh (content) or a frame
    ''' (source) link.
    ''' </summary>
    Public Structure PageLink
        Public Url As String
        Public Text As String
        Public IsContent As Boolean
        Public IsSource As Boolean
    End Structure

    ''' <summary>
    ''' A tag of a page: its name, its attributes and the text that follows it.
    ''' </summary>
    Public Structure HTMLTagList
        Public Name As String
        Public Attributes() As String
        Public Text As String
    End Structure

    Public Structure ItemRecord
        Public Name As String
        Public Description As String
        Public Enabled As Boolean
        Public Selected As Boolean
    End Structure
End Module
