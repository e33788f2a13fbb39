' Main window of a website assessment tool: on load it reads options, auto-complete histories and
' activation values from the HKLM Settings key, and each click of Begin runs an Assessment and
' shows its results. The three AutoCompleteStringCollection fields are created in the Load
' handler, filled by LoadSettings from carriage-return-delimited registry strings, extended by
' AddToHistories after each run and written back by SaveHistories. ApplyAutoComplete has to run
' after LoadSettings because it reads the flags that LoadSettings sets. Options and activation
' values go back through ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ, which does not write the histories. When
' the product is not activated, Timer2 shows its dialogs once after start-up.
Partial Public Class ÿöþëåc2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Trimmed copies of the three entry boxes, taken by Button1_Click before each run and read by
    ''' AddToHistories; the address is never empty there, while the entity name and email may be.
    ''' </summary>
    Private currentAddress As String
    Private currentEmail As String
    Private currentEntityName As String

    Private ñøûùîôd5pèëðódîè As Boolean
    ''' <summary>
    ''' Created in the Load handler before LoadSettings runs, since LoadSettings adds to them; each
    ''' is saved as one carriage-return-delimited registry string.
    ''' </summary>
    Private addressHistory As System.Windows.Forms.AutoCompleteStringCollection
    Private entityNameHistory As System.Windows.Forms.AutoCompleteStringCollection
    Private emailHistory As System.Windows.Forms.AutoCompleteStringCollection


    ''' <summary>
    ''' Loaded by LoadSettings; the three list strings hold the histories as text, each entry
    ''' followed by vbCr.
    ''' </summary>
    Public EnableAutoComplete As Boolean
    Public UseSystemHistoryList As Boolean
    Public UrlAutoCompleteList As String
    Public EntityNameAutoCompleteList As String
    Public EmailAutoCompleteList As String

    ''' <summary>
    ''' Proxy options, read from the registry and passed unchanged to Assessment.Assess on every
    ''' run.
    ''' </summary>
    Public UseProxyServer As Boolean
    Public UseSystemProxyServer As Boolean
    Public ProxyServerName As String
    Public ProxyServerPort As Integer

    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer

    Private Sub LoadSettings()


        Dim autoCompleteSetting As String
        autoCompleteSetting = ""

        ' The default is returned only when the value is absent. When the Settings key itself does
        ' not exist, GetValue returns Nothing, which VB compares equal to "", so the check below
        ' also catches a first run.
        autoCompleteSetting = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEnableAutoComplete", "1"c)
        ' Exiting here leaves every option at its .NET default (False, Nothing or 0) and the
        ' histories empty and not assigned to the text boxes, so ApplyAutoComplete then turns
        ' auto-complete off.
        If autoCompleteSetting = "" Then Exit Sub

        ' The stored text converts to Boolean from both "1"/"0" (the defaults, given as strings,
        ' since a Char does not convert to Boolean) and the "True"/"False" text that the save
        ' routine writes.
        EnableAutoComplete = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEnableAutoComplete", "1")
        UseSystemHistoryList = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "IEAutoComplete", "1")
        UrlAutoCompleteList = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBURLAutoCompleteList", "")
        EntityNameAutoCompleteList = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEntityNameAutoCompleteList", "")
        EmailAutoCompleteList = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEmailAutoCompleteList", "")

        UseProxyServer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBUseProxyServer", "0")
        UseSystemProxyServer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBUseIEProxyServer", "1")
        ProxyServerName = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBProxyServerName", "")
        ' The stored text is converted to Integer on assignment, so non-numeric text raises an
        ' InvalidCastException here; the save routine writes the port back with CStr, so 8080
        ' round-trips as "8080".
        ProxyServerPort = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBProxyServerPort", "80")


        ' These five fields are declared outside this file; ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ writes
        ' the same values back, FBA as a DWord.
        RegistryCode = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBinf", "INF")
        UsageCount = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBA", "0")

        IsActivated = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Activated", "0")
        StoredMachineCode = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Serial Number", "")
        EnteredActivationKey = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Activation Key", "")

        Dim word_list() As String
        ' A saved list ends with vbCr, so the split yields a trailing empty string that is added
        ' like any other word: "a" & vbCr & "b" & vbCr gives a, b and "". An empty list splits
        ' into one empty string.
        word_list = UrlAutoCompleteList.Split(vbCr) ' carriage-return-delimited word list



        ' Add that list to the AutoCompleteCustomSource.
        Dim idx As Integer
        For idx = 0 To UBound(word_list)
            addressHistory.Add(word_list(idx))

        Next

        ' Custom sources are assigned only on this path; when LoadSettings exits early, the text
        ' boxes keep the sources they already had.
        TextBox3.AutoCompleteCustomSource = addressHistory

        ' Erase the word list to save memory.
        word_list = Nothing


        ' load other list
        word_list = EntityNameAutoCompleteList.Split(vbCr)          ' Split the delimited string.

        ' Add that list to the AutoCompleteCustomSource.
        For idx = 0 To UBound(word_list)
            entityNameHistory.Add(word_list(idx))

        Next

        TextBox2.AutoCompleteCustomSource = entityNameHistory

        ' Erase the word list to save memory.
        word_list = Nothing


        word_list = EmailAutoCompleteList.Split(vbCr)          ' Split the delimited string.

        ' Add that list to the AutoCompleteCustomSource.
        For idx = 0 To UBound(word_list)
            emailHistory.Add(word_list(idx))

        Next

        TextBox5.AutoCompleteCustomSource = emailHistory


    End Sub
    ''' <summary>
    ''' Writes options and activation values to the Settings key. Booleans go through CStr and are
    ''' stored as "True"/"False", which LoadSettings converts back. The histories are not written
    ''' here; SaveHistories writes them.
    ''' </summary>
    Public Sub ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEnableAutoComplete", CStr(EnableAutoComplete))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "IEAutoComplete", CStr(UseSystemHistoryList))

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBUseProxyServer", CStr(UseProxyServer))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBUseIEProxyServer", CStr(UseSystemProxyServer))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBProxyServerName", ProxyServerName)
        ' Stored as text; LoadSettings converts it back to Integer.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBProxyServerPort", CStr(ProxyServerPort))

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBinf", (RegistryCode), Microsoft.Win32.RegistryValueKind.String)
        ' Written as a DWord, so UsageCount must fit a 32-bit integer; Button1_Click raises it
        ' after each completed run.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBA", (UsageCount), Microsoft.Win32.RegistryValueKind.DWord)

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Activated", CStr(IsActivated))
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Serial Number", (StoredMachineCode), Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "Activation Key", (EnteredActivationKey), Microsoft.Win32.RegistryValueKind.String)

    End Sub

    ''' <summary>
    ''' Rebuilds the three list strings from the collections and writes them to the registry. Each
    ''' kept word is followed by vbCr, so a non-empty list always ends with vbCr. Loading a, b and
    ''' "" writes a &amp; vbCr &amp; b &amp; vbCr &amp; vbCr; loading that again gives a, b, "" and
    ''' "", and the second "" is skipped, so the text stays the same.
    ''' </summary>
    Private Sub SaveHistories()

        UrlAutoCompleteList = ""
        Dim previousWord As String
        previousWord = ""

        For Each word As String In addressHistory
            ' A word is skipped only when it equals the word just before it. Adjacent repeats,
            ' such as the same word added twice in a row, are written once, while repeats further
            ' apart are kept. Because previousWord starts as "", an empty first word is also dropped.
            If word <> previousWord Then UrlAutoCompleteList = UrlAutoCompleteList + word + vbCr
            previousWord = word


        Next

        ' Same rule for the entity names; previousWord is reset so that the last address cannot
        ' suppress the first name.
        EntityNameAutoCompleteList = ""
        previousWord = ""

        For Each word As String In entityNameHistory
            If word <> previousWord Then EntityNameAutoCompleteList = EntityNameAutoCompleteList + word + vbCr
            previousWord = word


        Next

        EmailAutoCompleteList = ""
        previousWord = ""

        For Each word As String In emailHistory
            If word <> previousWord Then EmailAutoCompleteList = EmailAutoCompleteList + word + vbCr
            previousWord = word
        Next

        ' Written under HKEY_LOCAL_MACHINE, like every other setting in this file.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBURLAutoCompleteList", UrlAutoCompleteList)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEntityNameAutoCompleteList", EntityNameAutoCompleteList)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\renrono\" + Application.ProductName + "\Settings", "FBEmailAutoCompleteList", EmailAutoCompleteList)


    End Sub

    ''' <summary>
    ''' Records the current entries in the histories and saves them, but only when auto-complete is
    ''' on; when it is off, nothing is stored.
    ''' </summary>
    Private Sub AddToHistories()

        If EnableAutoComplete = True Then

            ' No empty check is needed because Button1_Click rejects a blank address before
            ' calling here. If a text box's custom source is the same collection object as the
            ' history, the second Add puts the entry in twice in a row, and SaveHistories writes
            ' such a pair once.
            If addressHistory.Contains(currentAddress) = False Then
                addressHistory.Add(currentAddress)
                TextBox3.AutoCompleteCustomSource.Add(currentAddress)
            End If

            ' An empty name or email is skipped, so no blank entry is added from these two boxes.
            If currentEntityName <> "" And entityNameHistory.Contains(currentEntityName) = False Then
                entityNameHistory.Add(currentEntityName)
                TextBox2.AutoCompleteCustomSource.Add(currentEntityName)
            End If

            If currentEmail <> "" And emailHistory.Contains(currentEmail) = False Then
                emailHistory.Add(currentEmail)
                TextBox5.AutoCompleteCustomSource.Add(currentEmail)
            End If

            ' Saves after every run, even one that is later cancelled, because Button1_Click calls
            ' this before Assess.
            SaveHistories()

        End If

    End Sub

    ''' <summary>
    ''' Applies the options to the three boxes; it is called after LoadSettings at start-up and
    ''' again whenever the Options dialog closes.
    ''' </summary>
    Private Sub ApplyAutoComplete()

        If EnableAutoComplete = True Then
            TextBox3.AutoCompleteMode = AutoCompleteMode.Suggest
            TextBox2.AutoCompleteMode = AutoCompleteMode.Append
            TextBox5.AutoCompleteMode = AutoCompleteMode.Append
            ' Only the address box can switch to the system history list; the name and email boxes
            ' keep whatever source they already have.
            If UseSystemHistoryList = True Then
                TextBox3.AutoCompleteSource = AutoCompleteSource.HistoryList
            Else
                TextBox3.AutoCompleteSource = AutoCompleteSource.CustomSource
            End If
        Else

            TextBox3.AutoCompleteMode = AutoCompleteMode.None
            TextBox2.AutoCompleteMode = AutoCompleteMode.None
            TextBox5.AutoCompleteMode = AutoCompleteMode.None
        End If
    End Sub

    ''' <summary>
    ''' Empties both the history collections and the boxes' custom sources, then saves, which writes
    ''' three empty strings to the registry.
    ''' </summary>
    Public Sub ClearHistories()
        addressHistory.Clear()
        entityNameHistory.Clear()
        emailHistory.Clear()

        TextBox3.AutoCompleteCustomSource.Clear()
        TextBox2.AutoCompleteCustomSource.Clear()
        TextBox5.AutoCompleteCustomSource.Clear()

        SaveHistories()
    End Sub

    ''' <summary>
    ''' One-shot: started in the Load handler and disabled on its first tick, so this runs once
    ''' after the interval. It also turns on KeyPreview, so the form receives key presses before its
    ''' controls do.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ñøûùîôd5pèëðódîè = False
        KeyPreview = True
        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon shows the form again.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        Me.Show()

    End Sub

    ''' <summary>
    ''' Shows the dialog modally. After it closes, the item is disabled if IsActivated has become
    ''' true. Button1_Click also calls this directly while activation is required.
    ''' </summary>
    Private Sub üühüoøzönqhoøukeátùûõfm1â(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click

        aîdsëøbêçüg.ShowDialog()

        If IsActivated = True Then ToolStripMenuItem26.Enabled = False

    End Sub

    Private Sub ToolStripMenuItem27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem27.Click
        ' Opens ProductUrl with the desktop's default handler.
        OpenDocument(ProductUrl)
    End Sub

    Private Sub ToolStripMenuItem25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem25.Click
        OpenDocument("Firebird Help.chm")
    End Sub

    ''' <summary>
    ''' Started from the Load handler only when the product is not activated.
    ''' </summary>
    Private Sub úòðxðrz71ýì(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabled before the modal dialog, since a WinForms timer keeps ticking while ShowDialog
        ' pumps messages and would otherwise open the dialog again.
        Timer2.Enabled = False
        ãcpêâyõæ5m.ShowDialog()
        ' When PendingFlag is set after the dialog closes, both codes are reset to "INF", all
        ' settings are written, the file is rewritten and the licence is rechecked, in that order.
        If PendingFlag = True Then
            RegistryCode = "INF"
            FileCode = "INF"
            ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
            WriteInfFile("INF")
            VerifyLicence()
        End If

        àaàyëðýñoøñgíãmìå.ShowDialog()

    End Sub

    ''' <summary>
    ''' Choosing either option returns focus to the address box.
    ''' </summary>
    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        TextBox3.Focus()

    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        TextBox3.Focus()

    End Sub

    ''' <summary>
    ''' Declared WithEvents so that PartDone reaches the handler below. Each run assigns a new
    ''' instance, and Button4 cancels whichever one is current; the field is Nothing until the first
    ''' run.
    ''' </summary>
    Private WithEvents assessment As Assessment

    ''' <summary>
    ''' Start-up: histories, settings, the two lists, the word lists, the IP ranges and the licence.
    ''' </summary>
    Private Sub ÿöþëåc2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The collections must exist before LoadSettings adds to them, and ApplyAutoComplete must
        ' follow LoadSettings, which sets the flags it reads.
        Text = Application.ProductName
        addressHistory = New System.Windows.Forms.AutoCompleteStringCollection
        entityNameHistory = New System.Windows.Forms.AutoCompleteStringCollection
        emailHistory = New System.Windows.Forms.AutoCompleteStringCollection
        LoadSettings()
        ApplyAutoComplete()
        ' Setting SelectedIndex to 0 needs at least one item in each array; Button3_Click resets
        ' to the same first entries.
        ComboBox1.Items.AddRange(EnterpriseSizes)
        ComboBox1.SelectedIndex = 0
        ComboBox2.Items.AddRange(EstablishmentPeriods)
        ComboBox2.SelectedIndex = 0
        global_var_WordChecker_init = True
        LoadLanguages()
        LoadIpRanges = True
        InitialiseLicence()
        Timer1.Enabled = True
        ' An activated product only disables the activation menu item. Otherwise Timer2 is
        ' started, so its dialogs appear on the first tick, after Load has finished.
        If IsActivated Then ToolStripMenuItem26.Enabled = False Else Timer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Begin Assessment: runs the assessment, counts the use and shows the result. While
    ''' activation is required it opens Activate Product instead.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Instead of running, the activation dialog opens, and the click is not counted as a use.
        If ActivationRequired And Not IsActivated Then
            üühüoøzönqhoøukeátùûõfm1â(sender, e)
            Exit Sub
        End If
        If TextBox3.Text.Trim = "" Then
            MsgBox("Please enter the website address.", MsgBoxStyle.Exclamation)
            TextBox3.Focus()
            Exit Sub
        End If
        ' Trimmed copies are stored before AddToHistories, which reads these fields.
        currentAddress = TextBox3.Text.Trim
        currentEntityName = TextBox2.Text.Trim
        currentEmail = TextBox5.Text.Trim
        AddToHistories()
        ClearResults()
        ' The bar starts from zero and advances one step for each PartDone the assessment raises.
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Button4.Visible = True
        ' Begin is disabled and Cancel is shown only while Assess is running; both are restored as
        ' soon as it returns, whatever the result.
        Button1.Enabled = False
        TextBox7.Text = "Assessing..."
        assessment = New Assessment
        Dim level As Integer = assessment.Assess(currentEntityName, currentAddress, currentEmail, RadioButton1.Checked, ComboBox1.SelectedIndex, ComboBox2.SelectedIndex, ProxyServerName, ProxyServerPort, UseProxyServer, UseSystemProxyServer)
        ProgressBar1.Visible = False
        Button4.Visible = False
        Button1.Enabled = True
        ' A negative level marks a cancelled run; the results then stay cleared and UsageCount is
        ' not raised.
        If level < 0 Then
            TextBox7.Text = "Assessment cancelled"
            Exit Sub
        End If
        ' Each completed run counts once before the licence is rechecked; the count is persisted
        ' as the FBA DWord when the settings are next written.
        UsageCount += 1
        VerifyLicence()
        TextBox8.Text = currentEntityName
        TextBox6.Text = assessment.Title
        TextBox4.Text = CStr(level)
        LinkLabel1.Text = "http://" & assessment.HostName
        LinkLabel1.Visible = True
        ' If turns a Nothing code into "" before ToUpper, so a missing code does not throw; "de"
        ' becomes "DE" and the image key "DE.gif".
        Dim countryCode As String = If(assessment.CountryCode, "").ToUpper
        ' In a single-line If, the statement after the colon is also conditional, so the picture
        ' is shown only when a flag image exists; otherwise it stays hidden from ClearResults.
        If ImageList1.Images.ContainsKey(countryCode & ".gif") Then PictureBox11.Image = ImageList1.Images(countryCode & ".gif") : PictureBox11.Visible = True
        Label15.Text = If(countryCode = "", "-", countryCode)
        ToolTip1.SetToolTip(PictureBox11, assessment.CountryName)
        TextBox7.Text = assessment.Findings
        ToolTip1.SetToolTip(TextBox7, assessment.Findings)
    End Sub

    Private Sub assessment_PartDone(ByVal part As String) Handles assessment.PartDone
        ProgressBar1.PerformStep()
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Only sets the flag on the current assessment; before the first run there is none, and
        ' the click does nothing.
        If assessment IsNot Nothing Then assessment.Cancelled = True
    End Sub

    ''' <summary>
    ''' Returns every result control to its empty state; used before each run and by New Assessment.
    ''' </summary>
    Private Sub ClearResults()
        TextBox8.Text = ""
        TextBox6.Text = ""
        TextBox4.Text = ""
        TextBox7.Text = ""
        LinkLabel1.Text = "?"
        LinkLabel1.Visible = False
        Label15.Text = "-"
        PictureBox11.Image = Nothing
        PictureBox11.Visible = False
    End Sub

    ''' <summary>
    ''' New Assessment and File > New clear the entries and the results.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click, ToolStripMenuItem19.Click
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ClearResults()
        TextBox3.Focus()
    End Sub

    Private Sub ToolStripMenuItem23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem23.Click
        ' ApplyAutoComplete runs after the dialog closes, so the current option fields take effect
        ' at once.
        My.Forms.OptionsDialog.ShowDialog()
        ApplyAutoComplete()
    End Sub

    Private Sub ToolStripMenuItem28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        MsgBox(Application.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "About " & Application.ProductName)
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click, ExitToolStripMenuItem.Click
        Close()
    End Sub

    ''' <summary>
    ''' Opens a document or web address with the desktop's opener. Mono 6 no longer hands such a
    ''' start to xdg-open itself, so that is asked for by name when the shell start fails.
    ''' </summary>
    Friend Sub OpenDocument(ByVal target As String)
        Try
            ' Only a Win32Exception triggers the fallback; any other exception, or a failure of
            ' xdg-open itself, reaches the caller.
            Process.Start(target)
        Catch ex As System.ComponentModel.Win32Exception
            ' The target is wrapped in double quotes so that a name with a space, such as Firebird
            ' Help.chm, reaches xdg-open as one argument.
            Process.Start("xdg-open", """" & target & """")
        End Try
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Me.Show()
    End Sub
End Class
